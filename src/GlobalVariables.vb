' Holds the state shared by the form and every command handler, and dispatches commands. The form
' copies its text box into InputTxt and calls Reply, which runs each handler in turn. Each handler
' checks InputTxt itself and reports through the form's list box and progress bar, using the
' shared value counter. WinVer then Start run once when the form loads.
Imports System.Threading
Imports System.IO
Public Class GlobalVariables
    ''' <summary>
    ''' Progress counter that each handler resets to zero and steps toward the bar's Maximum of 10.
    ''' </summary>
    Public Shared value As Integer = 0
    Public Shared User As String
    Public Shared XP As String
    Public Shared V78 As String
    Public Shared Desktop As String
    Public Shared Drive As String
    Public Shared PFXP As String
    Public Shared PFX64 As String
    Public Shared WV78 As String
    Public Shared Wx64 As String
    Public Shared WXP As String
    ''' <summary>
    ''' Set by frmInput from its text box before Reply runs; Nothing until the first command.
    ''' </summary>
    Public Shared InputTxt As String
    Public Shared compVoice As New SpeechLib.SpVoice
    Public Shared Voice As Boolean = False
    Public Shared Voice1 As Boolean = False
    ''' <summary>
    ''' Replaced by a new thread each time the voice is turned on, as a thread starts only once.
    ''' </summary>
    Public Shared BasicS As New Threading.Thread(AddressOf BasicSpeech.Speech)
    Public Shared BasicB As New Threading.Thread(AddressOf BasicSpeech.Basic)
    ''' <summary>
    ''' Probes fixed system paths in order and stores only the first one found: WV78, else PFXP,
    ''' else Wx64, leaving the others Nothing. Drive is the parent folder of Program Files, so every
    ''' probe sits on that drive.
    ''' </summary>
    Public Shared Sub WinVer()
        Desktop = My.Computer.FileSystem.SpecialDirectories.Desktop
        Drive = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.ProgramFiles)
        V78 = Drive + "\Windows\System32\oobe\en-US\OOBE_HELP_What_is_HomeGroup.rtf"
        XP = Drive + "\WINDOWS\system32\oobe\images\merlin.gif"
        PFX64 = Drive + "\Windows\SysWOW64\"
        If File.Exists(V78) Then
            WV78 = V78
        ElseIf File.Exists(XP) Then
            PFXP = XP
        ElseIf Directory.Exists(PFX64) Then
            Wx64 = PFX64
        End If
        ' PFXP equals XP only when the second probe matched, so WXP is set only in that case, to
        ' Drive followed by Program Files.
        If PFXP = XP Then
            WXP = Drive + "Program Files"
        End If
    End Sub
    Public Shared Sub Start()
        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        frmInput.ProgressBar1.Value = value
        ' VB string equality treats Nothing as equal to an empty string, so the welcome list also
        ' shows at load, before any command is entered.
        If InputTxt = "" Then
            frmInput.ListBoxShow.Items.Add("Welcome, My name is Telberio Arlene Interpret. You may call me Telberio for short, or, K.A.I. if you wish.I am a product of Bluefield Softworks and the brain child of Alex and Sam.")
            frmInput.ListBoxShow.Items.Add("Some Of My Most Common Functions Are:")
            frmInput.ListBoxShow.Items.Add("Facebook - Launching facebook.com")
            frmInput.ListBoxShow.Items.Add("Google - Launching google.com")
            frmInput.ListBoxShow.Items.Add("News CNN - Launching CNN.com")
            frmInput.ListBoxShow.Items.Add("News FOXNEWS - Launching FOXNEWS.com")
            frmInput.ListBoxShow.Items.Add("!Search - Will Search Whatever Text Follows It.")
            frmInput.ListBoxShow.Items.Add("!URL - Will open whatever url follows it (without http://).")
            frmInput.ListBoxShow.Items.Add("Help - will show all available commands (this list).")
            frmInput.ListBoxShow.Items.Add("Drive - Showing Your Computers Main Hard Drive Letter.")
            frmInput.ListBoxShow.Items.Add("Memory or Mem - Shows your current available RAM and Total amount of Ram.")
            frmInput.ListBoxShow.Items.Add("Version - Shows The Current Build Number.")
            frmInput.ListBoxShow.Items.Add("Time - Shows Your Current Time In 12hr Format.")
            frmInput.ListBoxShow.Items.Add("And, Programs - Shows Your Most Common Program Files Folder.")
        End If
        If Voice = False Then
            Exit Sub
        End If
        If Voice = True Then
            Try
            Catch ex As Exception
            End Try
        End If
    End Sub
    Public Shared Sub Reply()
        Try
            ' This also matches an empty string, so a blank submit shows the error and the voice
            ' says Uh Oh.
            If InputTxt = Nothing Then
                MessageBox.Show("ERROR")
                compVoice.Speak("Uh Oh.")
            ElseIf InputTxt = "exit" Or InputTxt = "Exit" Or InputTxt = "goodbye" Or InputTxt = "Goodbye" Then
                Dim check As MsgBoxResult
                check = MsgBox("Are you sure you want me to close?", MsgBoxStyle.YesNo)
                If check = MsgBoxResult.Yes Then
                    frmInput.Close()
                ElseIf check = MsgBoxResult.No Then
                    frmInput.ListBoxShow.Items.Add("Okay, I'll Remain Open For You.")
                    frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
                End If
            End If
            ' Every handler runs for every command and checks InputTxt itself, even after the exit
            ' branch. An exception in one skips the rest and goes on to the caller's error message.
            Help.Help()
            HDD.ShowDrive()
            URL.URLS()
            ProgramFiles.Programs()
            Time.Time()
            GoogleSearch.Search()
            FoxNews.Fox()
            Cnn.CNN()
            Google.Google()
            Facebook.Facebook()
            Memory.Mem()
            Version.TelberioVer()
        Catch ex As Exception
            ' Rethrows with the stack intact so frmInput's click handler shows its Error 101
            ' message.
            Throw
        End Try
    End Sub
End Class
