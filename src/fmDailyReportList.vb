' Lists the daily reports filed on the date picked in mcDate and shows any one of them in full. A
' date change clears the detail panel and refills fGrid from a query that joins reports to
' employee names. Clicking a grid row copies that row's name, date, title and content into the
' labels and the rich text box. The grid carries the data between these two steps, so showing a
' report runs no second query. On load, the grid font is read from the registry and the list for
' the calendar's current date is filled.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class fmDailyReportList

    ''' <summary>
    ''' Disposing releases the form and its controls; closing it by any other route also disposes
    ''' it, in FormClosed.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmDailyReportList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub initClientListGrid()
        ' Cuts the grid back to its header row and one blank row for the first record, dropping the previous day's rows.
        Me.fGrid.Rows.Count = 2
    End Sub

    ''' <summary>
    ''' Each record is written into the grid's last row and then a blank row is appended. Starting
    ''' from Rows.Count 2, three reports fill rows 1 to 3 and leave Rows.Count at 5, so one trailing
    ''' blank row always remains.
    ''' </summary>
    Private Sub LoadDayReportList()
        Dim TmpLoadQry As String
        Call initClientListGrid()
        TmpLoadQry = ""
        TmpLoadQry = TmpLoadQry & "SELECT                                                                     " & vbCrLf
        TmpLoadQry = TmpLoadQry & "       A.DAYREPORT_DATE                                                    " & vbCrLf
        TmpLoadQry = TmpLoadQry & "      ,A.DAYREPORT_ID                                                      " & vbCrLf
        TmpLoadQry = TmpLoadQry & "      ,A.EMP_ID                                                            " & vbCrLf
        TmpLoadQry = TmpLoadQry & "      ,B.EMP_NAME                                                          " & vbCrLf
        TmpLoadQry = TmpLoadQry & "      ,A.DAYREPORT_TITLE                                                   " & vbCrLf
        TmpLoadQry = TmpLoadQry & "      ,A.DAYREPORT_CONTENT                                                 " & vbCrLf
        TmpLoadQry = TmpLoadQry & "      ,A.SERVER_DATETIME                                                   " & vbCrLf
        TmpLoadQry = TmpLoadQry & "      ,A.MANAGER_CHECK                                                     " & vbCrLf
        TmpLoadQry = TmpLoadQry & "FROM                                                                       " & vbCrLf
        TmpLoadQry = TmpLoadQry & "    TBL_DAYREPORT     A                                                    " & vbCrLf
        TmpLoadQry = TmpLoadQry & "    LEFT JOIN TBL_EMP B                                                    " & vbCrLf
        TmpLoadQry = TmpLoadQry & "    ON A.EMP_ID = B.EMP_ID                                                 " & vbCrLf
        TmpLoadQry = TmpLoadQry & "WHERE                                                                      " & vbCrLf
        ' The date is compared as text in the current culture's short date format, so matches
        ' depend on DAYREPORT_DATE being stored in that same format.
        TmpLoadQry = TmpLoadQry & "    A.DAYREPORT_DATE = '" & mcDate.SelectionStart.ToShortDateString & "'   " & vbCrLf

        Try

            ' A result of 0 is treated as no rows and leaves the grid blank, 1 as rows to read,
            ' and any other value as a failed search.
            Select Case RunQrySelect(TmpLoadQry, OleRdr)
                Case 0
                    OleRdr.Close()
                    Exit Sub
                Case 1
                    Do While OleRdr.Read
                        Me.fGrid.SetData(Me.fGrid.Rows.Count - 1, "DAYREPORT_DATE", OleRdr.Item("DAYREPORT_DATE"))
                        Me.fGrid.SetData(Me.fGrid.Rows.Count - 1, "DAYREPORT_ID", OleRdr.Item("DAYREPORT_ID"))
                        ' ToString is used because the left join gives no name when a report's
                        ' EMP_ID has no employee, and DBNull.ToString yields an empty string.
                        Me.fGrid.SetData(Me.fGrid.Rows.Count - 1, "EMP_NAME", Trim(OleRdr.Item("EMP_NAME").ToString()))
                        Me.fGrid.SetData(Me.fGrid.Rows.Count - 1, "DAYREPORT_TITLE", Trim(OleRdr.Item("DAYREPORT_TITLE")))
                        ' The pattern puts the AM/PM designator first and uses a 12-hour clock, so
                        ' 14:05:09 becomes "PM 2:05:09" with the culture's designator.
                        Me.fGrid.SetData(Me.fGrid.Rows.Count - 1, "DAYREPORT_TIME", Format(OleRdr.Item("SERVER_DATETIME"), "tt h:mm:ss"))
                        Me.fGrid.SetData(Me.fGrid.Rows.Count - 1, "DAYREPORT_CONTENT", OleRdr.Item("DAYREPORT_CONTENT"))
                        Me.fGrid.Rows.Add()
                    Loop
                    OleRdr.Close()
                    OleRdr.Close()
                    Exit Sub
                Case -1
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Case Else
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
            End Select
        Catch ex As Exception
            ' Rows added before the exception stay in the grid, and the raw exception message
            ' follows the generic one.
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Reads whichever row is current, so clicking the trailing blank row shows empty fields.
    ''' </summary>
    Private Sub LoadDayReport()
        Call ClearReport()

        Me.lblEmpName.Text = Me.fGrid.Item(Me.fGrid.Row, "EMP_NAME")
        Me.lblSlipDate.Text = Me.fGrid.Item(Me.fGrid.Row, "DAYREPORT_DATE")
        Me.lblSlipTitle.Text = Me.fGrid.Item(Me.fGrid.Row, "DAYREPORT_TITLE")
        Me.rTxt.Text = Me.fGrid.Item(Me.fGrid.Row, "DAYREPORT_CONTENT")
    End Sub

    Private Sub ClearReport()
        Me.lblEmpName.Text = ""
        Me.lblSlipDate.Text = ""
        Me.lblSlipTitle.Text = ""
        Me.rTxt.Clear()
    End Sub

    Private Sub mcDate_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mcDate.DateChanged
        ' The panel is cleared before the reload so it never keeps showing a report from the
        ' previous date.
        Call ClearReport()

        Call LoadDayReportList()
    End Sub

    Private Sub fGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.Click
        Call LoadDayReport()
    End Sub

    Private Sub fmDailyReportList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Font name and size come from the application's registry key, with fallbacks when absent;
        ' the size is kept as text and converted with CSng.
        Me.fGrid.Font = New System.Drawing.Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(9))))

        Call ClearReport()

        Call LoadDayReportList()
    End Sub
End Class
