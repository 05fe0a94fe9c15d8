' Opens the report dialog after handing it a report name and parameters through the shared Report*
' fields.
Imports C1.C1Report
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Module modReport

    Sub PrtReport(ByVal RptName As String, ByVal RptPara1 As String, ByVal RptPara2 As String, ByVal RptUserData1 As String, ByVal RptUserData2 As String, ByVal RptUserData3 As String, ByVal RptUserData4 As String)

        Try

            ' An empty first parameter returns at once, so fields from the previous call stay as
            ' they were.
            If RptPara1 = "" Then Return

            ReportName = RptName
            ReportPara1 = RptPara1
            ReportPara2 = RptPara2
            ReportUserData1 = RptUserData1
            ReportUserData2 = RptUserData2
            ReportUserData3 = RptUserData3
            ReportUserData4 = RptUserData4

            ' Any exception while setting the wait cursor or showing the dialog is shown in a
            ' message box rather than raised to the caller.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            My.Forms.fmReport.ShowDialog()
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Module
