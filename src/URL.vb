Public Class URL
    Inherits GlobalVariables
    Public Shared Sub URLS()
        frmInput.ProgressBar1.Minimum = 0
        frmInput.ProgressBar1.Maximum = 10
        frmInput.ProgressBar1.Value = 0
        value = 0
        'set progress bar
        frmInput.ProgressBar1.Value = value


        If InputTxt.Contains("!URL ") Or InputTxt.Contains("!url") Then

            Dim strSearch As String
            Dim strReplace As String

            strSearch = "!URL "
            strReplace = "http://"

            ' A failure anywhere in building or opening the address lands in the bare Catch, which
            ' shows a message box; the bar keeps its last step until the reset at the end.
            Try
                Dim GotoSite As String
                Dim strHttpSearch As String
                Dim strReplacement As String
                Dim strUpperSearch As String
                Dim strUpperReplacement As String
                Dim strLowerSearch As String

                If InputTxt.Contains("http://") Then
                    strHttpSearch = "http://"
                    strReplacement = Nothing
                    GotoSite = Replace(InputTxt, _
                        strHttpSearch, strReplacement, 1, -1,
                        vbBinaryCompare)
                    If GotoSite.Contains("!URL") Or GotoSite.Contains("!url") Then
                        GotoSite = Replace(GotoSite, _
                            strSearch, strReplace, 1, -1,
                            vbBinaryCompare)
                    End If
                ElseIf InputTxt.Contains("HTTP://") Then
                    strUpperSearch = "HTTP://"
                    strUpperReplacement = Nothing
                    GotoSite = Replace(InputTxt, _
                        strUpperSearch, strUpperReplacement, 1, -1,
                        vbBinaryCompare)
                    If GotoSite.Contains("!URL") Or GotoSite.Contains("!url") Then
                        GotoSite = Replace(GotoSite, _
                            strSearch, strReplace, 1, -1,
                            vbBinaryCompare)
                    End If
                Else
                    GotoSite = Replace(InputTxt, _
                        strSearch, strReplace, 1, -1,
                        vbBinaryCompare)
                End If

                If GotoSite.Contains("!url ") Then
                    strLowerSearch = "!url "
                    GotoSite = Replace(GotoSite, _
                        strLowerSearch, strReplace, 1, -1,
                        vbBinaryCompare)
                End If

                ' The bar climbs one step per assignment against the 0 to 10 range set above: 3
                ' before the browser message, 9 before the launch, 10 once the URL is reported.
                value = 0
                frmInput.ProgressBar1.Value = value

                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value
                value = value + 1
                frmInput.ProgressBar1.Value = value


                frmInput.ListBoxShow.Items.Add(vbCr & _
                                        "Let me get your browser going.")
                frmInput.ListBoxShow.TopIndex = _
                  frmInput.ListBoxShow.Items.Count - 1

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


                System.Diagnostics.Process.Start(GotoSite)
                frmInput.ListBoxShow.Items.Add("Your URL(" & GotoSite & ") Should Be Open")
                frmInput.ListBoxShow.TopIndex = _
                  frmInput.ListBoxShow.Items.Count - 1
                value = value + 1
                frmInput.ProgressBar1.Value = value
            Catch : MessageBox.Show("Somethings wrong with the database or the text you entered.") : End Try

        End If
        ' Runs whether or not the command matched or the launch failed, so the bar always ends
        ' empty.
        value = 0
        'set progress bar
        frmInput.ProgressBar1.Value = value


    End Sub
End Class
