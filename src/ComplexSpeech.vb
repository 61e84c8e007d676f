''' <summary>
''' Posts the two-line no-response reply to the list box, scrolls it into view, then speaks the same
''' apology; unlike BasicSpeech.Basic it checks no Voice1 flag.
''' </summary>
Public Class ComplexSpeech
    Inherits GlobalVariables
    Public Shared Sub Speak()
        frmInput.ListBoxShow.Items.Add(vbCr & "I Cannot Provide You Data For That Command, or ")
        frmInput.ListBoxShow.Items.Add("I Have No Responce To That Yet.")
        frmInput.ListBoxShow.TopIndex = _
          frmInput.ListBoxShow.Items.Count - 1
        compVoice.Speak("I'm Sorry, I Cannot Provide You Data For That Command, or, I Have No Responce To That Yet.")
    End Sub
End Class
