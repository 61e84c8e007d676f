''' <summary>
''' Answers an exact version command by listing the application's product version and filling the
''' shared progress bar to 10; any other text only zeroes the bar.
''' </summary>
Public Class Version
    Inherits GlobalVariables
    Public Shared Sub TelberioVer()

        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        frmInput.ProgressBar1.Value = value


        ' Matching is exact and case-sensitive, so only these four spellings pass; "VERSION" or
        ' text with extra spaces does not.
        If InputTxt = "Version" _
            Or InputTxt = "version" _
            Or InputTxt = "Ver" _
            Or InputTxt = "ver" Then
            value = 0
            frmInput.ProgressBar1.Value = value


            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 9
            frmInput.ListBoxShow.Items.Add("AI Version: " & _
                Application.ProductVersion)
            frmInput.ListBoxShow.TopIndex = _
                frmInput.ListBoxShow.Items.Count - 1
            frmInput.ProgressBar1.Value = value


        End If
    End Sub
End Class
