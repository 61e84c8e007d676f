''' <summary>
''' Is the main window that feeds commands to GlobalVariables. Think copies the text box into
''' InputTxt, runs Reply and clears the box; Speak toggles voice mode and its background speech
''' thread.
''' </summary>
Public Class frmInput
    Private Sub frmInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Show()
        Focus()
        ' WinVer runs before Start, and Start runs while InputTxt is still Nothing, so the welcome
        ' list appears.
        GlobalVariables.WinVer()
        GlobalVariables.Start()
        btnThink.Focus()
    End Sub
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        txtInput.Text = ""
    End Sub
    Private Sub btnThink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThink.Click
        ' Reply and every handler read only this shared field, so it must be set before the call.
        GlobalVariables.InputTxt = txtInput.Text
        Try
            GlobalVariables.Reply()
        Catch
            MessageBox.Show("Error 101")
            GlobalVariables.compVoice.Speak("Uh Oh.")
        End Try
        txtInput.Text = ""
    End Sub
    Private Sub Speak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speak.Click
        If GlobalVariables.Voice = False Then
            GlobalVariables.Voice = True
            GlobalVariables.Voice1 = True
        ElseIf GlobalVariables.Voice = True Then
            GlobalVariables.Voice = False
            GlobalVariables.Voice1 = False
        End If
        If GlobalVariables.Voice = True Then
            MessageBox.Show("Please wait while I introduce myself.")
            Speak.ForeColor = Color.Blue
            Speak.Refresh()
            GlobalVariables.compVoice.Speak("Voice is now active.")
            Try
                ' A Thread object can be started only once, so each turn on starts a new one.
                GlobalVariables.BasicS = New Threading.Thread(AddressOf BasicSpeech.Speech)
                GlobalVariables.BasicS.Start()
            Catch
            End Try
        ElseIf GlobalVariables.Voice = False Then
            Speak.ForeColor = Color.Black
            Speak.Refresh()
            Try
                ' Any exception from Abort is swallowed so the spoken notice still follows.
                GlobalVariables.BasicS.Abort()
            Catch
            End Try
            GlobalVariables.compVoice.Speak("Voice is now deactivated.")
        End If
    End Sub
End Class
