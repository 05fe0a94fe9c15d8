' Edits the opening stock of non-product items for a chosen year and month, using a FlexGrid bound
' to an in-memory DataTable. Loading queries every item's stored stock for that period and fills
' both an unchangeable "before" column and an editable "after" column with it. Editing sets a
' per-row CHK flag. Saving writes each flagged row to TBL_GDS_마감재고_자재 by deleting and reinserting
' it, then copies the new value into the "before" column. Changing the year or month empties the
' grid, so a save only ever sends rows loaded for the period the controls currently show.
Imports System.Windows.Forms

Imports C1.Win.C1FlexGrid

Imports LightERP.modDatabase
Imports LightERP.modGlobalFunction
Imports LightERP.modGlobalVal

Public Class fmInfoBaseGdsPartsStock

    ''' <summary>
    ''' Shared row store for the grid. Its columns are added once, in Load. Later resets call Clear,
    ''' which drops rows but keeps the schema, because adding the same column names again would make
    ''' DataTable throw.
    ''' </summary>
    Dim tbl As New DataTable("tbl")

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmInfoBaseGdsStock_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the window disposes the form the same way the exit button does.
        Me.Dispose()
    End Sub

    Private Sub fmInfoBaseStock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call GridStyleEnable(fGrid)
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9))

        ' Setting the year here, and the month index below, fires the shared period-change
        ' handler. That handler resets the grid and sets the status label before any data is
        ' loaded.
        udResultYear.Value = Now.Year

        For m = 1 To 12
            cbResultMonth.Items.Add(m & "월")
        Next
        ' Index 0 is the first month, so the index is one less than the month number; GetYearMonth
        ' adds the 1 back.
        cbResultMonth.SelectedIndex = Now.Month - 1

        ' One fixed header row and seven columns, matching the seven DataTable columns InitGrid
        ' names by index.
        fGrid.Rows.Count = 1
        fGrid.Cols.Count = 7

        tbl.Clear()
        Call initDataTable()
    End Sub

    ''' <summary>
    ''' The column order here must match the value order in the tbl.Rows.Add call in
    ''' LoadGdsBaseStockList and the indexes 0 to 6 in InitGrid. Captions are set, but InitGrid
    ''' writes its own header text over them once the table is bound.
    ''' </summary>
    Private Sub initDataTable()
        tbl.Columns.Add("CHK", Type.GetType("System.Boolean"))
        tbl.Columns("CHK").Caption = "확인"

        tbl.Columns.Add("자재코드", Type.GetType("System.Decimal"))
        tbl.Columns("자재코드").Caption = "코드"

        tbl.Columns.Add("계정", Type.GetType("System.String"))
        tbl.Columns("계정").Caption = "계정"

        tbl.Columns.Add("그룹", Type.GetType("System.String"))
        tbl.Columns("그룹").Caption = "그룹"

        tbl.Columns.Add("품명", Type.GetType("System.String"))
        tbl.Columns("품명").Caption = "품명"

        tbl.Columns.Add("현재고", Type.GetType("System.Decimal"))
        tbl.Columns("현재고").Caption = "재고수량(변경전)"

        tbl.Columns.Add("수정재고", Type.GetType("System.Decimal"))
        tbl.Columns("수정재고").Caption = "재고수량(변경후)"

    End Sub

    ''' <summary>
    ''' Lists every item whose 계정 is neither '제품' nor '상품', left-joined to that item's stock row for
    ''' the given period. An item with no row for the period still appears, with 0 in both quantity
    ''' columns. Both columns start equal, so no row begins flagged.
    ''' </summary>
    Private Sub LoadGdsBaseStockList(ByVal 작업년월 As String)
        Dim StrQuery As String

        StrQuery = ""
        StrQuery &= "SELECT                                                         " & vbCrLf
        StrQuery &= "	  자재.품목코드             AS 자재코드                       " & vbCrLf
        StrQuery &= "	, 자재.계정                 AS 계정                           " & vbCrLf
        StrQuery &= "	, 자재.그룹                 AS 그룹                           " & vbCrLf
        StrQuery &= "	, 자재.품명                 AS 품명                           " & vbCrLf
        StrQuery &= "	, ISNULL(재고.전월수량,0)   AS 현재고                         " & vbCrLf
        StrQuery &= "	, ISNULL(재고.전월수량,0)   AS 수정재고                       " & vbCrLf
        StrQuery &= "FROM                                                           " & vbCrLf
        StrQuery &= "	품목코드 AS 자재                                              " & vbCrLf
        StrQuery &= "	LEFT JOIN                                                     " & vbCrLf
        StrQuery &= "	(                                                             " & vbCrLf
        StrQuery &= "		SELECT * FROM TBL_GDS_마감재고_자재                       " & vbCrLf
        StrQuery &= "		WHERE TBL_GDS_마감재고_자재.작업년월 = '" & 작업년월 & "' " & vbCrLf
        StrQuery &= "	) AS 재고                                                     " & vbCrLf
        StrQuery &= "	ON                                                            " & vbCrLf
        StrQuery &= "	자재.품목코드 = 재고.품목코드                                 " & vbCrLf
        StrQuery &= "WHERE                                                          " & vbCrLf
        StrQuery &= "	자재.계정 <> '제품' AND 자재.계정 <> '상품'                   " & vbCrLf
        StrQuery &= "ORDER BY                                                       " & vbCrLf
        StrQuery &= " 자재.품명                                                     " & vbCrLf

        Debug.Print(StrQuery)

        ' Detaches the grid while tbl is refilled. It is rebound only when the query succeeds.
        fGrid.DataSource = Nothing

        Try
            ' RunQrySelect opens the shared OleRdr reader. Only a return of 1 is treated as
            ' success; every other code closes the reader and shows the same failure message.
            Select Case RunQrySelect(StrQuery, OleRdr)
                Case 0
                    OleRdr.Close()
                    MessageBox.Show("자재 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    Do Until OleRdr.Read = False
                        ' CHK starts at 0, meaning unchanged. The values follow the column order
                        ' set in initDataTable.
                        tbl.Rows.Add(0, OleRdr("자재코드"), OleRdr("계정"), OleRdr("그룹"), OleRdr("품명"), OleRdr("현재고"), OleRdr("수정재고"))
                    Loop
                    OleRdr.Close()
                    fGrid.DataSource = tbl
                    ' InitGrid runs after binding because binding rebuilds the grid columns from
                    ' tbl, which wipes the names, headers and formats InitGrid applies.
                    Call InitGrid()
                    fGrid.AutoSizeCols()
                    fGrid.Row = 1

                Case -1
                    OleRdr.Close()
                    MessageBox.Show("자재 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("자재 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("자재 정보 검색이 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only 수정재고 is editable, so this runs after that column changes. Example: 현재고 is 10; editing
    ''' it to 12 sets CHK to 1, and editing it back to 10 sets CHK to 0.
    ''' </summary>
    Private Sub fGrid_AfterEdit(sender As Object, e As RowColEventArgs) Handles fGrid.AfterEdit
        If fGrid.Item(e.Row, "현재고") = fGrid.Item(e.Row, "수정재고") Then
            fGrid.Item(e.Row, "CHK") = 0
        Else
            fGrid.Item(e.Row, "CHK") = 1
        End If
    End Sub

    Private Sub fGrid_ValidateEdit(sender As Object, e As ValidateEditEventArgs) Handles fGrid.ValidateEdit
    End Sub

    ''' <summary>
    ''' Names the columns by position so later code can address cells by name, and sets the header
    ''' text and alignment. It also applies whole-number formatting to both quantities, makes only
    ''' 수정재고 editable and shades the original quantity. It is called both on an empty grid during
    ''' resets and after binding.
    ''' </summary>
    Private Sub InitGrid()
        fGrid.Cols(0).Name = "CHK"
        fGrid.Cols(1).Name = "자재코드"
        fGrid.Cols(2).Name = "계정"
        fGrid.Cols(3).Name = "그룹"
        fGrid.Cols(4).Name = "품명"
        fGrid.Cols(5).Name = "현재고"
        fGrid.Cols(6).Name = "수정재고"

        fGrid(0, "CHK") = "CHK"
        fGrid(0, "자재코드") = "자재코드"
        fGrid(0, "계정") = "계정"
        fGrid(0, "그룹") = "그룹"
        fGrid(0, "품명") = "품명"
        fGrid(0, "현재고") = "재고수량(변경전)"
        fGrid(0, "수정재고") = "재고수량(변경후)"

        fGrid.Cols("CHK").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("자재코드").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("계정").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("그룹").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("품명").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("현재고").TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols("수정재고").TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols("현재고").Format = "N0"
        fGrid.Cols("수정재고").Format = "N0"

        fGrid.Cols("CHK").AllowEditing = False
        fGrid.Cols("자재코드").AllowEditing = False
        fGrid.Cols("계정").AllowEditing = False
        fGrid.Cols("그룹").AllowEditing = False
        fGrid.Cols("품명").AllowEditing = False
        fGrid.Cols("현재고").AllowEditing = False
        fGrid.Cols("수정재고").AllowEditing = True

        fGrid.Cols("현재고").Style.BackColor = Color.LightGray

        fGrid.SelectionMode = SelectionModeEnum.Row
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim 메세지 As String
        메세지 = "기초 재고를 변경하면 거래 자재들의 현재 재고수량이 변경됩니다." & vbCrLf & vbCrLf
        메세지 &= "가능하면 프로그램 설치 후 최초에 한번만 입력하기를 권장합니다." & vbCrLf & vbCrLf
        메세지 &= "변경한 재고수량을 저장하시겠습니까?"

        ' Cancel is the default button, so pressing Enter on the warning does not save.
        If MessageBox.Show(메세지, "저장 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
            Exit Sub
        End If

        Call SaveBaseStock()
        fGrid.Focus()
    End Sub

    ''' <summary>
    ''' Walks every data row and sends one delete-then-insert batch per changed row. Any result
    ''' other than 0, or any exception, stops the loop. Rows saved before that point stay saved and
    ''' applied, and later rows keep their flag. If no row was changed, 변경 stays True and the
    ''' success message still appears.
    ''' </summary>
    Private Sub SaveBaseStock()
        Dim i As Integer
        Dim 변경 As Boolean = True

        Dim StrQuery As String

        For i = 1 To fGrid.Rows.Count - 1
            ' Column 0 is CHK. A row is sent only when it is flagged and its two quantities
            ' differ.
            If fGrid(i, 0) = 0 Then '자료변화가 없으면 Skip
                Continue For
            End If
            If fGrid(i, "현재고") = fGrid(i, "수정재고") Then '자료변화가 없으면 Skip
                Continue For
            End If

            '=========================================================================
            ' 자재의 레코드 삭제 후 입력
            StrQuery = ""
            StrQuery &= "DECLARE @자재코드                 NVARCHAR(50);                                  " & vbCrLf
            StrQuery &= "DECLARE @수정재고                 DECIMAL(18,0);                                 " & vbCrLf
            StrQuery &= "DECLARE @현재고                   DECIMAL(18,0);                                 " & vbCrLf

            ' Grid values are written straight into the SQL text. 자재코드 is a decimal in tbl but is
            ' declared as NVARCHAR here.
            StrQuery &= "SET  @자재코드       =  " & fGrid(i, "자재코드") & ";         --자재코드 변수" & vbCrLf
            StrQuery &= "SET  @수정재고       =  " & fGrid(i, "수정재고") & ";                        " & vbCrLf
            StrQuery &= "SET  @현재고         =  " & fGrid(i, "현재고") & ";                          " & vbCrLf

            StrQuery &= "/* 해당 자재 삭제 시작   */                                                      " & vbCrLf
            StrQuery &= "DELETE                                                                           " & vbCrLf
            StrQuery &= "    FROM  [dbo].[TBL_GDS_마감재고_자재]                                          " & vbCrLf
            StrQuery &= "    WHERE                                                                        " & vbCrLf
            ' The period is read from the year and month controls at save time. Changing either
            ' control empties the grid, so this always matches the period the rows were loaded
            ' for.
            StrQuery &= "            [dbo].[TBL_GDS_마감재고_자재].작업년월 = '" & GetYearMonth() & "'    " & vbCrLf
            StrQuery &= "        AND [dbo].[TBL_GDS_마감재고_자재].품목코드 = @자재코드                   " & vbCrLf
            StrQuery &= "/* 해당 자재 삭제끝   */                                                         " & vbCrLf

            StrQuery &= "/* 해당 자재 추가 시작  */                     " & vbCrLf
            StrQuery &= "INSERT INTO [dbo].[TBL_GDS_마감재고_자재]      " & vbCrLf
            StrQuery &= "           ([작업년월]                         " & vbCrLf
            StrQuery &= "           ,[품목코드]                         " & vbCrLf
            ' The edited quantity is stored as 전월수량, the same column the load query reads back for
            ' both grid columns.
            StrQuery &= "           ,[전월수량])                        " & vbCrLf
            StrQuery &= "     VALUES                                    " & vbCrLf
            StrQuery &= "           ( '" & GetYearMonth() & "'          " & vbCrLf
            StrQuery &= "           , @자재코드                         " & vbCrLf
            StrQuery &= "           , @수정재고 )                       " & vbCrLf
            StrQuery &= "/* 해당 자재 추가 끝  */                       " & vbCrLf

            Debug.Print(StrQuery)

            Try
                Select Case RunQryUpdate(StrQuery)
                    Case -1
                        변경 = False
                        MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                        Exit For
                    Case 0
                        ' On success the row's 현재고 takes the saved value and its flag clears, so
                        ' saving again does not resend it.
                        Call ApplyRow(i)
                    Case 3
                        변경 = False
                        MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다." & vbCrLf & "오류에 의해 처리가 중지되었습니다.")
                        Exit For
                    Case Else
                        변경 = False
                        MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                        Exit For
                End Select
            Catch ex As Exception
                변경 = False
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                Exit For
            End Try
        Next i

        If 변경 = True Then
            Try
                ' A failure while writing the history entry is swallowed, so the success message
                ' still shows.
                Add_Emp_His(Uid, "기초자재재고_수정", "TBL_GDS_마감재고_자재", "수정 성공")
            Catch ex As Exception

            End Try

            MessageBox.Show("기초 자재 재고의 저장 성공하였습니다.", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub fGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles fGrid.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete '현재 줄의 내용을 원래 내용으로 변환
                If MessageBox.Show("현재 줄을 변경전 값으로 초기하 하시겠습니까?", "현재줄 초기화", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                    ' The check against Rows.Fixed stops the header row from being restored.
                    If fGrid.Row >= fGrid.Rows.Fixed Then Call RestoreRow(fGrid.Row)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Undoes an unsaved edit by copying the original quantity back and clearing the flag. It
    ''' mirrors ApplyRow, which copies in the other direction after a save.
    ''' </summary>
    Private Sub RestoreRow(v As Integer)
        fGrid(v, "수정재고") = fGrid(v, "현재고")
        fGrid(v, "CHK") = 0
    End Sub

    Private Sub ApplyRow(v As Integer)
        fGrid(v, "현재고") = fGrid(v, "수정재고")
        fGrid(v, "CHK") = 0
    End Sub


    ''' <summary>
    ''' Draws negative quantities in either stock column with the grid's "CRITICAL" style. If that
    ''' style is absent, the exception is swallowed and the cell draws normally. Header cells are
    ''' skipped.
    ''' </summary>
    Private Sub fGrid_OwnerDrawCell(sender As Object, e As OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then
            Return
        End If

        Try
            If fGrid.Cols(e.Col).Name = "현재고" Then
                If fGrid.Item(e.Row, "현재고") < 0 Then
                    Try
                        e.Style = fGrid.Styles("CRITICAL")
                    Catch ex As Exception

                    End Try
                    Return
                End If
            End If

            If fGrid.Cols(e.Col).Name = "수정재고" Then
                If fGrid.Item(e.Row, "수정재고") < 0 Then
                    Try
                        e.Style = fGrid.Styles("CRITICAL")
                    Catch ex As Exception

                    End Try
                    Return
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the grid to an empty seven-column layout before loading the selected period, the same
    ''' reset the period-change handler performs.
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
        ' Builds the period key used by the load, delete and insert statements. The month is
        ' zero-padded by "0#": index 3 gives month 4, formatted as "04", so the key is the year
        ' text followed by "-04".
        Return udResultYear.Value.ToString & "-" & Format(cbResultMonth.SelectedIndex + 1, "0#")
    End Function
    ''' <summary>
    ''' Handles both the month box and the year control. Emptying the grid forces a reload before
    ''' anything can be saved for the new period.
    ''' </summary>
    Private Sub cbResultMonth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbResultMonth.SelectedIndexChanged, udResultYear.ValueChanged
        fGrid.DataSource = Nothing

        fGrid.Rows.Count = 1
        fGrid.Cols.Count = 7

        tbl.Clear()

        Call InitGrid()
        lblMessage.Text = GetYearMonth() & "월달 >> 자재 << 재고 조정 중입니다."
    End Sub

End Class
