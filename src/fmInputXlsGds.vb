''' <summary>
''' Lets the user pick an Excel workbook through a file dialog and load it into the fGrid control,
''' showing any load error's message in a message box; both the exit button and closing the window
''' dispose the form.
''' </summary>
Public Class fmInputXlsGds

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmInputXlsGds_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnSelectXlsFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectXlsFile.Click
        OpenXlsDialog.FileName = ""
        OpenXlsDialog.Filter = "엑셀 2003 files (*.xls)|*.xls|엑셀 2007 files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        ' FilterIndex is one-based, so 1 preselects the .xls filter.
        OpenXlsDialog.FilterIndex = 1
        OpenXlsDialog.RestoreDirectory = True
        If OpenXlsDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                fGrid.LoadExcel(OpenXlsDialog.FileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
End Class
