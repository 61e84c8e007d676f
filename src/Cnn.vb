''' <summary>
''' Runs the news CNN command: on a matching shared input it steps the form's progress bar, logs to
''' the list box and opens the CNN site via Process.Start, then resets the shared counter and bar to
''' zero.
''' </summary>
Public Class Cnn : Inherits GlobalVariables

    'NewsCNN
    Public Shared Sub CNN()
        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        frmInput.ProgressBar1.Value = value
        ' Only these four casings match; any other mix, such as "News Cnn", does nothing.
        If InputTxt = "News CNN" Or InputTxt = "news CNN" Or InputTxt = "NEWS cnn" Or InputTxt = "news cnn" Then
            value = 0
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            value = value + 1
            frmInput.ProgressBar1.Value = value
            frmInput.ListBoxShow.Items.Add("Opening CNN NEWS.")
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
            Process.Start("http://www.CNN.com")
            ' Ten increments from zero end exactly at the Maximum of 10 set above; one more step
            ' would push Value past Maximum, which a ProgressBar rejects with an exception.
            value = value + 1
            frmInput.ProgressBar1.Value = value
            frmInput.ListBoxShow.Items.Add("http://www.CNN.com Should be open")
            frmInput.ListBoxShow.TopIndex = frmInput.ListBoxShow.Items.Count - 1
        End If
        value = 0
        frmInput.ProgressBar1.Value = value
    End Sub

End Class
