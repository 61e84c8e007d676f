Public Class BasicSpeech
    Inherits GlobalVariables
    Public Shared Sub Basic()
        ' Runs once while Voice1 is True: adds both reply lines, speaks the apology, clears Voice1.
        While Voice1 = True
            frmInput.ListBoxShow.Items.Add(vbCr & _
                "I Cannot Provide You Data For That Command, or ")
            frmInput.ListBoxShow.Items.Add("I Have No Responce To That Yet.")
            frmInput.ListBoxShow.TopIndex = _
                 frmInput.ListBoxShow.Items.Count - 1
            compVoice.Speak("I'm Sorry, I Cannot Provide You Data For That Command, or, I Have No Responce To That Yet.")
            Voice1 = False
        End While
    End Sub

    ''' <summary>
    ''' Speaks the welcome and the command list once while Voice1 is True, then clears Voice1. It
    ''' never sets Minimum or Maximum and uses the bar's existing range.
    ''' </summary>
    Public Shared Sub Speech()
        While Voice1 = True
            value = 0
            frmInput.ProgressBar1.Value = value
            value = value + 1
            compVoice.Speak("Welcome, My name is Telberio Arlene Interpret. " & _
                            "You may call me Telberio for short, or, K.A.I. if you wish. " & _
                            "I am a product of Brightfield Play Labs " & _
                            "and the brain child of Taylor and Morgan.")
            ' Written after Speak returns, so the bar shows 1 only once the welcome has been
            ' spoken.
            frmInput.ProgressBar1.Value = value
            value = value + 5
            compVoice.Speak("Some Of My Most Common Functions Are," & _
                            "Facebook - Launching facebook.com," & _
                            "Google - Launching google.com," & _
                            "News CNN - Launching CNN.com," & _
                            "News FOX NEWS - Launching FOX NEWS.com," & _
                            "!Search - Will Search Whatever Text Follows It," & _
                            "!URL - Will open whatever url follows it, without http://," & _
                            "Help - will show all available commands, this list," & _
                            "Drive - Showing Your Computers Main Hard Drive Letter," & _
                            "Memory or Mem - Shows your current available RAM and Total amount of Ram," & _
                            "Time - Shows Your Current Time In 12hr Format," & _
                            "And, Programs - Shows Your Most Common Program Files Folder.")
            ' Shows 6 after the command list. The value then moves on by 5.
            frmInput.ProgressBar1.Value = value
            value = value + 5
            Voice1 = False
        End While
    End Sub
End Class
