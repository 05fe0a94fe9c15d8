' Lets the user adjust each customer's carried-over receivable for one chosen year-month and
' writes the changed values back. The shared DataTable tbl gets its columns once at form load.
' Pressing 불러오기 fills tbl from TBL_CLI_마감미수 joined to every customer and binds it to fGrid. Only
' the 수정미수 column can be edited, and CHK marks rows whose value differs from 현재미수. Saving replaces
' the stored record of each marked row for the month given by GetYearMonth. Changing the year or
' month clears the grid, so saved rows always belong to the month currently shown.
Imports C1.Win.C1FlexGrid
Public Class fmInfoBaseMisu

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Closing the form disposes it as well, so closing from the window frame also releases the
    ''' form, not just the exit button.
    ''' </summary>
    Private Sub fmInfoBaseGdsStock_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The month combo is filled with twelve entries for months 1 to 12, so list index 0 is month
    ''' 1. Setting the year and month here can raise the shared change handler, which clears the
    ''' grid and updates the status message.
    ''' </summary>
    Private Sub fmInfoBaseStock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call GridStyleEnable(fGrid)
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9)))
        udResultYear.Value = Now.Year
        Dim i As Int32

        For i = 1 To 12 Step 1
            Me.cbResultMonth.Items.Add(i & "월")
        Next i
        ' Index is month minus one. GetYearMonth adds the one back.
        cbResultMonth.SelectedIndex = Now.Month - 1
        fGrid.Rows.Count = 1
        fGrid.Cols.Count = 7
        tbl.Clear()
        Call initDataTable()
    End Sub

    ''' <summary>
    ''' Runs only once, from Load, because adding a column name that already exists throws. Later
    ''' resets call tbl.Clear, which removes rows but keeps these columns. The column order must
    ''' match the positional values in LoadGdsBaseStockList and the positional names in InitGrid.
    ''' </summary>
    Private Sub initDataTable()
        tbl.Columns.Add("CHK", GetType(Boolean))
        tbl.Columns("CHK").Caption = "확인"
        tbl.Columns.Add("업체코드", GetType(Decimal))
        tbl.Columns("업체코드").Caption = "코드"
        tbl.Columns.Add("업체명", GetType(String))
        tbl.Columns("업체명").Caption = "업체명"
        tbl.Columns.Add("현재미수", GetType(Decimal))
        tbl.Columns("현재미수").Caption = "미수금(변경전)"
        tbl.Columns.Add("수정미수", GetType(Decimal))
        tbl.Columns("수정미수").Caption = "미수금(변경후)"
    End Sub

    ''' <summary>
    ''' The LEFT JOIN lists every customer even when it has no record for 작업년월, which is the
    ''' "YYYY-MM" text from GetYearMonth. ISNULL turns a missing amount into 0. Both amount columns
    ''' start from the same stored value, so every row begins unchanged.
    ''' </summary>
    Private Sub LoadGdsBaseStockList(ByVal 작업년월 As String)
        Dim Sql As String = ""
        Sql = ""
        Sql += "SELECT                                                         " & vbCrLf
        Sql += "	  매출처.업체code             AS 업체코드                     " & vbCrLf
        Sql += "	, 매출처.업체명               AS 업체명                       " & vbCrLf
        Sql += "	, ISNULL(미수.전월미수,0)   AS 현재미수                       " & vbCrLf
        Sql += "	, ISNULL(미수.전월미수,0)   AS 수정미수                       " & vbCrLf
        Sql += "FROM                                                           " & vbCrLf
        Sql += "	매출처CODE AS 매출처                                          " & vbCrLf
        Sql += "	LEFT JOIN                                                     " & vbCrLf
        Sql += "	(                                                             " & vbCrLf
        Sql += "		SELECT * FROM TBL_CLI_마감미수                            " & vbCrLf
        Sql += "		WHERE TBL_CLI_마감미수.작업년월 = '" & 작업년월 & "'      " & vbCrLf
        Sql += "	) AS 미수                                                     " & vbCrLf
        Sql += "	ON                                                            " & vbCrLf
        Sql += "	매출처.업체CODE = 미수.업체코드                               " & vbCrLf
        Sql += "ORDER BY                                                       " & vbCrLf
        Sql += " 매출처.업체명                                                 " & vbCrLf
        Debug.Print(Sql)
        ' Unbinds before rows are added to tbl, so the grid is rebound only once the whole result
        ' is loaded.
        fGrid.DataSource = Nothing
        Try
            ' Only a return of 1 fills the table. Every other code closes the reader and shows the
            ' same failure message.
            Select Case RunQrySelect(Sql, OleRdr)
                Case 0
                    OleRdr.Close()
                    MessageBox.Show("미수금 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1                      'IF 불러온 자료가 있을 경우
                    Do While OleRdr.Read
                        ' CHK starts at 0 for every row. The values follow the column order
                        ' created in initDataTable.
                        tbl.Rows.Add(0, OleRdr("업체코드"), OleRdr("업체명"), OleRdr("현재미수"), OleRdr("수정미수"))
                    Loop
                    OleRdr.Close()
                    fGrid.DataSource = tbl
                    ' InitGrid runs after binding, so its names, captions, formats and edit rules
                    ' apply to the bound columns. Row 1 is the first data row below the header.
                    Call InitGrid()
                    fGrid.AutoSizeCols()
                    fGrid.Row = 1
                Case -1
                    OleRdr.Close()
                    MessageBox.Show("미수금 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("미수금 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("미수금 정보 검색이 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' After any edit, the row is marked with CHK 1 only if its value differs from the loaded one.
    ''' For example, 현재미수 1000 edited to 1500 gives 1, and editing it back to 1000 gives 0.
    ''' </summary>
    Private Sub fGrid_AfterEdit(sender As Object, e As RowColEventArgs) Handles fGrid.AfterEdit
        If fGrid(e.Row, "현재미수") = fGrid(e.Row, "수정미수") Then
            fGrid(e.Row, "CHK") = 0
        Else
            fGrid(e.Row, "CHK") = 1
        End If
    End Sub

    Private Sub fGrid_ValidateEdit(sender As Object, e As ValidateEditEventArgs) Handles fGrid.ValidateEdit

    End Sub

    ''' <summary>
    ''' Names columns by position, so cells can be addressed by name elsewhere. 업체코드 is hidden but
    ''' still read when saving. Row 0 is the header row. N0 shows whole numbers with thousands
    ''' separators.
    ''' </summary>
    Private Sub InitGrid()
        fGrid.Cols(0).Name = "CHK"
        fGrid.Cols(1).Name = "업체코드"
        fGrid.Cols(2).Name = "업체명"
        fGrid.Cols(3).Name = "현재미수"
        fGrid.Cols(4).Name = "수정미수"


        fGrid(0, "CHK") = "CHK"
        fGrid(0, "업체코드") = "업체코드"
        fGrid(0, "업체명") = "업체명"
        fGrid(0, "현재미수") = "미수금(변경전)"
        fGrid(0, "수정미수") = "미수금(변경후)"

        fGrid.Cols("CHK").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("업체코드").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("업체명").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("현재미수").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("수정미수").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols("현재미수").Format = "N0"
        fGrid.Cols("수정미수").Format = "N0"

        fGrid.Cols("CHK").AllowEditing = False
        fGrid.Cols("업체코드").AllowEditing = False
        fGrid.Cols("업체명").AllowEditing = False
        fGrid.Cols("현재미수").AllowEditing = False
        ' This is the only editable column. That makes AfterEdit fire only for changes to the new
        ' amount.
        fGrid.Cols("수정미수").AllowEditing = True
        fGrid.Cols("현재미수").Style.BackColor = Color.LightGray
        fGrid.Cols("업체코드").Visible = False
        fGrid.SelectionMode = SelectionModeEnum.Row

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim Msg As String = "기초 미수금 변경분을 저장하려고 합니다." & vbCrLf & vbCrLf
        Msg += "가능하면 프로그램 설치 후 최초에 한번만 입력하기를 권장합니다." & vbCrLf & vbCrLf
        Msg += "변경한 미수금을 저장하시겠습니까?"
        ' Cancel is the default button, so pressing Enter does not start a save.
        If MessageBox.Show(Msg, "저장 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Call SaveBaseStock()
        fGrid.Focus()
    End Sub

    ''' <summary>
    ''' Walks every data row and skips rows whose CHK is 0 or whose two amounts are equal. For each
    ''' remaining row it deletes the stored record for the month and company, then inserts the new
    ''' amount in the same batch. The result is a single row per month and company holding 수정미수.
    ''' </summary>
    Private Sub SaveBaseStock()
        Dim SqlFlag As Boolean = True
        Dim i As Int32
        For i = 1 To (fGrid.Rows.Count - 1) Step 1
            ' Column 0 is CHK, as named in InitGrid.
            If fGrid(i, 0) = 0 Then
                Continue For
            End If
            If fGrid(i, "현재미수") = fGrid(i, "수정미수") Then
                Continue For
            End If
            Dim Sql As String = ""
            Sql = ""
            Sql += "DECLARE @업체코드                 NVARCHAR(50);                                  " & vbCrLf
            Sql += "DECLARE @수정미수                 DECIMAL(18,0);                                 " & vbCrLf
            Sql += "DECLARE @현재미수                 DECIMAL(18,0);                                 " & vbCrLf
            Sql += "SET  @업체코드       =  " & fGrid(i, "업체코드") & ";         --업체코드 변수" & vbCrLf
            Sql += "SET  @수정미수       =  " & fGrid(i, "수정미수") & ";                        " & vbCrLf
            Sql += "SET  @현재미수       =  " & fGrid(i, "현재미수") & ";                          " & vbCrLf
            Sql += "/* 해당 미수금 삭제 시작   */                                                      " & vbCrLf
            Sql += "DELETE                                                                           " & vbCrLf
            Sql += "    FROM  [dbo].[TBL_CLI_마감미수]                                          " & vbCrLf
            Sql += "    WHERE                                                                   " & vbCrLf
            ' GetYearMonth is read at save time. The change handler clears the grid whenever the
            ' year or month changes, which keeps this key matching the loaded rows.
            Sql += "            [dbo].[TBL_CLI_마감미수].작업년월 = '" & GetYearMonth() & "'    " & vbCrLf
            Sql += "        AND [dbo].[TBL_CLI_마감미수].업체코드 = @업체코드                   " & vbCrLf
            Sql += "/* 해당 미수금 삭제끝   */                                                         " & vbCrLf
            Sql += "/* 해당 미수금 추가 시작  */                     " & vbCrLf
            Sql += "INSERT INTO [dbo].[TBL_CLI_마감미수]      " & vbCrLf
            Sql += "           ([작업년월]                         " & vbCrLf
            Sql += "           ,[업체코드]                         " & vbCrLf
            Sql += "           ,[전월미수])                        " & vbCrLf
            Sql += "     VALUES                                    " & vbCrLf
            Sql += "           ( '" & GetYearMonth() & "'          " & vbCrLf
            Sql += "           , @업체코드                         " & vbCrLf
            Sql += "           , @수정미수 )                       " & vbCrLf
            Sql += "/* 해당 미수금 추가 끝  */                       " & vbCrLf
            Debug.Print(Sql)
            Try
                Select Case RunQryUpdate(Sql)
                    Case -1
                        ' Any result other than 0 stops the loop. Rows saved before the stop keep
                        ' their applied values, and later rows stay marked.
                        SqlFlag = False
                        MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                        Exit For
                    Case 0
                        ' On success the row's new amount becomes its current amount and CHK is
                        ' cleared, so saving again skips it.
                        Call ApplyRow(i)
                    Case 3
                        SqlFlag = False
                        MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다." & vbCrLf & "오류에 의해 처리가 중지되었습니다.")
                        Exit For
                    Case Else
                        SqlFlag = False
                        MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                        Exit For
                End Select
            Catch ex As Exception
                SqlFlag = False
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                Exit For
            End Try

        Next
        ' The success message also appears when no row was changed, since the flag only turns
        ' False on a failure.
        If SqlFlag = True Then
            MessageBox.Show("기초 미수금의 저장 성공하였습니다.", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Delete on a data row, after confirmation, discards that row's edit. Header rows are ignored.
    ''' </summary>
    Private Sub fGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles fGrid.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                If fGrid.Row < fGrid.Rows.Fixed Then Exit Sub
                If MessageBox.Show("현재 줄을 변경전 값으로 초기하 하시겠습니까?", "현재줄 초기화", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    Call RestoreRow(fGrid.Row)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Reverses an edit by copying the loaded value back over the edited one. ApplyRow copies in
    ''' the opposite direction after a save.
    ''' </summary>
    Private Sub RestoreRow(ByVal v As Integer)
        fGrid(v, "수정미수") = fGrid(v, "현재미수")
        fGrid(v, "CHK") = 0
    End Sub


    Private Sub ApplyRow(ByVal v As Integer)
        fGrid(v, "현재미수") = fGrid(v, "수정미수")
        fGrid(v, "CHK") = 0
    End Sub

    ''' <summary>
    ''' Draws negative amounts in either amount column with the grid style "CRITICAL". Any exception
    ''' from the style lookup or the comparison is ignored, so the cell keeps its normal style.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(sender As Object, e As OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed Then Exit Sub
        If e.Col < fGrid.Cols.Fixed Then Exit Sub
        Try
            If fGrid.Cols(e.Col).Name = "현재미수" Then
                If fGrid(e.Row, "현재미수") < 0 Then
                    Try
                        e.Style = fGrid.Styles("CRITICAL")
                    Catch ex As Exception

                    End Try
                    Exit Sub
                End If
            End If
            If fGrid.Cols(e.Col).Name = "수정미수" Then
                If fGrid(e.Row, "수정미수") < 0 Then
                    Try
                        e.Style = fGrid.Styles("CRITICAL")
                    Catch ex As Exception

                    End Try
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the grid and the table rows before loading, so results from an earlier load are not
    ''' appended to.
    ''' </summary>
    Private Sub btn불러오기_Click(sender As Object, e As EventArgs) Handles btn불러오기.Click
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Cols.Count = 7
        tbl.Clear()
        Call InitGrid()
        Call LoadGdsBaseStockList(GetYearMonth())
    End Sub
    Public Function GetYearMonth() As String
        ' Format "0#" pads the month to two digits: index 0 gives "01" and index 11 gives "12",
        ' producing "Y-01" for year Y.
        Return udResultYear.Value.ToString & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#")
    End Function

    ''' <summary>
    ''' Handles both the month and year controls. Any change drops unsaved edits and loaded rows, so
    ''' the user must load again for the new month.
    ''' </summary>
    Private Sub cbResultMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbResultMonth.SelectedIndexChanged, udResultYear.ValueChanged
        fGrid.DataSource = Nothing
        fGrid.Rows.Count = 1
        fGrid.Cols.Count = 7
        tbl.Clear()
        Call InitGrid()
        lblMessage.Text = GetYearMonth() & "월달 >> 기초 미수금 << 조정 중입니다."
    End Sub

    ''' <summary>
    ''' Shared by the load, reset and bind steps. Its columns are created once in Load, and its rows
    ''' are cleared on each reset.
    ''' </summary>
    Dim tbl As New DataTable("tbl")

End Class
