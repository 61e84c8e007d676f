' Holds the command handlers of a text-command assistant. Each class exposes one shared sub that
' reads the shared InputTxt inherited from GlobalVariables and replies only when that text matches
' one of its accepted forms, writing into frmInput.ListBoxShow or opening a web address with
' Process.Start. None of the subs returns whether it matched, so a caller can run them one after
' another on the same input and only the matching ones reply. The browser-launching subs also
' share the inherited value counter, which steps frmInput.ProgressBar1 from 0 to 10 and then back
' to 0.
Imports System.IO

Public Class HDD
    Inherits GlobalVariables
    Public Shared Sub ShowDrive()
        ' Only the two listed spellings match. Any other text, including trailing spaces, leaves
        ' the list unchanged.
        If InputTxt = "Drive" Or InputTxt = "drive" Then
            ' The leading vbCr is a carriage-return character inside the same item, not a separate
            ' list entry. Drive comes from GlobalVariables and is printed as stored.
            frmInput.ListBoxShow.Items.Add(vbCr & "Your current hard disk drive is, " & Drive)
            ' Setting TopIndex to the last index scrolls the just-added item into view. The same
            ' pair of lines follows every Add below.
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
        End If
    End Sub
End Class
Public Class Memory
    Inherits GlobalVariables
    Public Shared Sub Mem()

        If InputTxt = "Memory" Or InputTxt = "memory" Or InputTxt = "mem" Or InputTxt = "Mem" Then
            ' Byte counts are divided by 1024 twice and floored to whole megabytes. For example,
            ' 8589934592 bytes of total memory prints as 8192 MB, and 1500000 free bytes prints as
            ' 1 MB.
            frmInput.ListBoxShow.Items.Add("Free Memory: " & Math.Floor(My.Computer.Info.AvailablePhysicalMemory / 1024 / 1024) & " MB " & "Total Memory: " & Math.Floor(My.Computer.Info.TotalPhysicalMemory / 1024 / 1024) & " MB")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

        End If
    End Sub
End Class
Public Class Time
    Inherits GlobalVariables
    Public Shared Sub Time()
        Dim Hour As Double
        If InputTxt = "Time" Or InputTxt = "time" Then
            ' Converts the 24-hour clock to a 12-hour one. Hours 13 to 23 lose 12 (15 becomes 3),
            ' midnight 0 becomes 12, and hours 1 to 12 pass through unchanged, so noon stays 12.
            If TimeOfDay.Hour > 12 Then
                Hour = TimeOfDay.Hour - 12
            ElseIf TimeOfDay.Hour = 0 Then
                Hour = 12
            Else
                Hour = TimeOfDay.Hour
            End If
            ' The minute is padded to two digits, so 15:07 prints as "3:07" rather than "3:7". No
            ' AM or PM marker is added.
            frmInput.ListBoxShow.Items.Add(Hour & ":" & TimeOfDay.Minute.ToString("00"))
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

        End If
    End Sub
End Class
Public Class Help
    Inherits GlobalVariables
    Public Shared Sub Help()
        ' Six fixed forms are accepted, with or without a leading slash or trailing question mark.
        ' The lines below are static text and are not generated from the handlers in this file.
        If InputTxt = "Help" Or InputTxt = "help" Or InputTxt = "Help?" Or InputTxt = "help?" Or InputTxt = "/Help" Or InputTxt = "/help" Then
            frmInput.ListBoxShow.Items.Add(vbCr & "Some Of My Most Common Functions Are:")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "Facebook - Launching facebook.com")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "Google - Launching google.com")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "News CNN - Launching CNN.com")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "News FOXNEWS - Launching FOXNEWS.com")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "!Search  - Will Search Whatever Text Follows It.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "!URL  - Will open whatever url follows it (without http://).")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "Help - will show all available commands (this list).")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "Drive - Showing Your Computers Main Hard Drive Letter.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add("Memory or Mem - Shows your current available RAM and Total amount of Ram.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "Time - Shows Your Current Time In 12hr Format.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "Version - Shows The Current Build Number.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

            frmInput.ListBoxShow.Items.Add(vbCr & "And, Programs - Shows Your Most Common Program Files Folder.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

        End If
    End Sub
End Class
Public Class ProgramFiles
    Inherits GlobalVariables
    Public Shared Sub Programs()
        ' Four spellings are accepted, in capitalised or lower-case form.
        If InputTxt = "Programs" Or InputTxt = "programs" Or InputTxt = "Program Files" Or InputTxt = "program files" Then

            ' The PFX64 check takes priority. When that directory exists, the reply is built from
            ' Drive plus a fixed folder name, and PFXP, XP and WXP are not consulted.
            If Directory.Exists(PFX64) Then
                frmInput.ListBoxShow.Items.Add(vbCr & "Your most common Program Files folder is; " & Drive & "Program Files (x86)\")
                frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
            Else
                ' When PFX64 is absent, a reply appears only if PFXP equals XP. Otherwise the
                ' command produces no output at all.
                If PFXP = XP Then
                    frmInput.ListBoxShow.Items.Add(vbCr & "Your Program Files folder is; " & WXP)
                    frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
                End If
            End If
        End If
    End Sub
End Class
Public Class Facebook
    Inherits GlobalVariables
    Public Shared Sub Facebook()
        ' The range and value are reset at the start of every call, whether or not the input
        ' matches. So the bar always starts at 0 and ends back at 0.
        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        frmInput.ProgressBar1.Value = value
        ' Accepts the bare word, the domain and the www or http forms, each in the two
        ' capitalisations listed.
        If InputTxt = "Facebook" Or InputTxt = "facebook" Or InputTxt = "facebook.com" Or InputTxt = "Facebook.com" Or InputTxt = "www.facebook.com" Or InputTxt = "www.Facebook.com" Or InputTxt = "http://Facebook.com" Or InputTxt = "http://facebook.com" Then
            ' Ten increments in total bring value exactly to the Maximum of 10. One more step
            ' would make the ProgressBar.Value setter throw ArgumentOutOfRangeException.
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            frmInput.ListBoxShow.Items.Add(vbCr & "Let me get your browser going.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            ' The URL is passed to Process.Start, which opens it with the system's default
            ' handler. Any exception it raises is not caught in this sub.
            Process.Start("http://www.facebook.com")
            value = value + 1
            frmInput.ProgressBar1.Value = value
            frmInput.ListBoxShow.Items.Add(vbCr & "Facebook should be open. :)")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

        End If
        ' Runs whether or not the input matched, which clears the bar that the ten steps filled.
        value = 0
        frmInput.ProgressBar1.Value = value
    End Sub
End Class
Public Class Google
    Inherits GlobalVariables
    Public Shared Sub Google()
        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        frmInput.ProgressBar1.Value = value
        If InputTxt = "Google" Or InputTxt = "google" Or InputTxt = "Google.com" Or InputTxt = "google.com" Or InputTxt = "www.google.com" Or InputTxt = "www.Google.com" Or InputTxt = "http://Google.com" Or InputTxt = "http://google.com" Then
            ' The bar goes to zero once more here. It then takes three steps, then six, then a
            ' final one after the launch, reaching exactly 10.
            value = 0
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            frmInput.ListBoxShow.Items.Add(vbCr & "Let me get your browser going.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            ' The address opened is fixed, whichever accepted spelling was typed.
            Process.Start("http://www.google.com")
            value = value + 1
            frmInput.ProgressBar1.Value = value
            frmInput.ListBoxShow.Items.Add(vbCr & "Google should be open. :)")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

        End If
        value = 0
        frmInput.ProgressBar1.Value = value
    End Sub
End Class
Public Class FoxNews
    Inherits GlobalVariables
    Public Shared Sub Fox()
        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        frmInput.ProgressBar1.Value = value
        ' Six case variants of the two-word command are accepted. Other mixes of capitals, such as
        ' "NEWS foxnews", do not match.
        If InputTxt = "News FOXNEWS" Or InputTxt = "news FoxNews" Or InputTxt = "NEWS FOXNEWS" Or InputTxt = "news foxnews" Or InputTxt = "News foxnews" Or InputTxt = "News FoxNews" Then
            value = 0
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value

            frmInput.ListBoxShow.Items.Add("Opening FOX NEWS.")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value

            ' This sub follows the same pattern: three steps before the message and six before the
            ' launch, then the step after it brings value to 10.
            Process.Start("http://www.foxnews.com")

            value = value + 1
            frmInput.ProgressBar1.Value = value

            frmInput.ListBoxShow.Items.Add("http://www.foxnews.com should be open")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1

        End If
        value = 0
        frmInput.ProgressBar1.Value = value
    End Sub
End Class
Public Class GoogleSearch
    Inherits GlobalVariables
    Public Shared Sub Search()
        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        frmInput.ProgressBar1.Value = value
        ' String.Contains is case-sensitive, so only the two listed capitalisations trigger a
        ' search. The keyword may appear anywhere in the text.
        If InputTxt.Contains("!Search") Or InputTxt.Contains("!search") Then
            Dim searchUrl As String
            Dim lookFor As String = "!Search"
            Dim replaceWith As String = "https://www.google.com/search?q="
            Dim lookForLower As String = "!search"
            Try
                ' Replace substitutes every occurrence of the keyword with the search base
                ' address. The lower-case form is handled in a second pass.
                searchUrl = Replace(InputTxt, lookFor, replaceWith)
                If searchUrl.Contains("!search") Then
                    searchUrl = Replace(searchUrl, lookForLower, replaceWith)
                End If
                Dim queryStart As Integer = searchUrl.IndexOf(replaceWith)
                If queryStart >= 0 Then
                    ' EscapeDataString percent-encodes the query so that spaces and symbols
                    ' survive in the URL. For example, "cats and dogs" becomes
                    ' "cats%20and%20dogs". Any text typed before the keyword is lost.
                    searchUrl = replaceWith & Uri.EscapeDataString(searchUrl.Substring(queryStart + replaceWith.Length).Trim())
                End If
                value = 0
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                frmInput.ListBoxShow.Items.Add(vbCr & "Let me get your browser going.")
                frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                ' The launch happens after nine steps. The tenth step, after the reply line,
                ' reaches the Maximum of 10.
                Process.Start(searchUrl)
                frmInput.ListBoxShow.Items.Add(vbCr & "Your Search Should Be Open.")
                frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
                value = value + 1
                frmInput.ProgressBar1.Value = value
            Catch ex As Exception
                MessageBox.Show("Somethings wrong with the database or the text you entered.")

            End Try
        End If
        ' Clears the bar on every path, whether the search succeeded, failed or was never
        ' triggered.
        value = 0
        frmInput.ProgressBar1.Value = value
    End Sub
End Class
