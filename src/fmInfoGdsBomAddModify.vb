' Edits the bill of materials for one parent item. The parent is chosen through the item finder,
' or passed in SendValue1 when the form loads. Its component rows are then read from 품목코드BOM into
' fGridDetail through bindingSource1, and lblBomState is set to "U" when rows exist or "N"
' otherwise. Saving runs InputDataOK, then an admin permission check, then SaveBom, which executes
' one batch from MakeSqlUpdate that replaces every stored component of the parent. Key and edit
' handlers move the cursor across editable columns and add rows, and a typed 자재명 is resolved to
' its 자재코드 through mFindBOMGdsValidateEdit.
Imports System.Globalization
Imports System.Data.SqlClient
Imports LightERP.modGlobalVal
Imports LightERP.modFormFunction
Imports LightERP.modGlobalFunction

Public Class fmInfoGdsBomAddModify

    Dim tmpGdsKey As String = ""
    ''' <summary>
    ''' Passed to mFindBOMGdsValidateEdit, and written back into the editor when that lookup returns
    ''' no code.
    ''' </summary>
    Dim StartEditValue As String = ""
    ''' <summary>
    ''' Sits between GetData's DataTable and fGridDetail; LoadBomDetail empties and refills it each
    ''' time a parent item is chosen.
    ''' </summary>
    Dim bindingSource1 As New BindingSource

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Disposing closes the form at once, so grid rows not yet saved are dropped without a
        ' prompt.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Clears the header labels and shrinks the grid to its header plus one blank entry row, with
    ''' the cursor on row 1, column 2.
    ''' </summary>
    Private Sub InitSlip()
        lbl품목코드.Text = ""
        lbl품명.Text = ""
        lbl계정.Text = ""
        lbl계정.BackColor = SystemColors.ControlLight
        lbl계정.ForeColor = SystemColors.ControlText

        fGridDetail.DataSource = Nothing
        ' A count of 1 drops every data row but keeps the fixed header row; the increment that
        ' follows adds the single empty row.
        fGridDetail.Rows.Count = 1
        fGridDetail.Rows.Count += 1
        fGridDetail.Row = 1
        fGridDetail.Col = 2
        btnSelect.Focus()
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Call InitSlip()
        lblBomState.Text = "N"
        lbl상태.Text = "BOM 새로 작성중.."
    End Sub

    ''' <summary>
    ''' Returns the parent's component rows: 자재코드, the component's own 품명 from a second join on
    ''' 품목코드, and 수량 cast to two decimals. An item with no BOM rows gives an empty table rather than
    ''' Nothing.
    ''' </summary>
    Public Function GetData(ByVal str검색품목코드 As String) As DataTable
        Dim strQuery As String = ""
        Dim SqlConn As New SqlConnection(SqlConnectString.ConnectionString)
        strQuery += "SELECT                                              " & vbCrLf
        strQuery += "	BOM.자재코드                        AS  자재코드 , " & vbCrLf
        strQuery += "	자재.품명                           AS  자재명   , " & vbCrLf
        strQuery += "	CONVERT(decimal(10,2),BOM.수량)     AS  수량       " & vbCrLf
        strQuery += "FROM                                        " & vbCrLf
        strQuery += "	품목코드BOM AS BOM                         " & vbCrLf
        strQuery += "	LEFT JOIN                                  " & vbCrLf
        strQuery += "	품목코드    AS 품목                        " & vbCrLf
        strQuery += "	ON                                         " & vbCrLf
        strQuery += "	BOM.품목코드 = 품목.품목코드               " & vbCrLf
        strQuery += "	LEFT JOIN                                  " & vbCrLf
        strQuery += "	품목코드    AS 자재                        " & vbCrLf
        strQuery += "	ON                                         " & vbCrLf
        strQuery += "	BOM.자재코드 = 자재.품목코드               " & vbCrLf
        strQuery += "WHERE                                       " & vbCrLf
        strQuery += "	BOM.품목코드 = @검색품목코드   " & vbCrLf

        Dim cmd As New SqlClient.SqlCommand(strQuery, SqlConn)
        cmd.Connection = SqlConn
        cmd.CommandType = CommandType.Text
        ' A Nothing argument is sent as an empty string, so the parameter always carries a value.
        cmd.Parameters.AddWithValue("@검색품목코드", If(str검색품목코드, ""))
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Dim ds As New DataTable
        ' The invariant locale keeps the table's formatting and comparisons the same on any
        ' machine culture.
        ds.Locale = CultureInfo.InvariantCulture
        ' Fill opens and closes the connection itself when it is passed closed.
        da.Fill(ds)
        Return ds
    End Function


    ''' <summary>
    ''' Rebinds the grid to the chosen parent's BOM and sets lblBomState, which InputDataOK reads
    ''' later. For example, an item with three stored components gives a row count of 3 and state
    ''' "U", while zero rows gives "N".
    ''' </summary>
    Public Sub LoadBomDetail()
        Try
            ' The source is detached first so the grid can rebuild its columns from the new table;
            ' errors while clearing an already empty source are ignored.
            bindingSource1.Clear()
            bindingSource1.DataSource = Nothing
        Catch ex As Exception
        End Try
        Try
            fGridDetail.DataSource = Nothing
        Catch ex As Exception
        End Try
        fGridDetail.AutoGenerateColumns = True
        bindingSource1.DataSource = GetData(lbl품목코드.Text)

        If Not IsNothing(bindingSource1.DataSource) Then
            If bindingSource1.DataSource.rows.count >= 1 Then
                lblBomState.Text = "U"
                lbl상태.Text = "기존 BOM 수정중.."
            Else
                lblBomState.Text = "N"
                lbl상태.Text = "BOM 새로 작성중.."
            End If
        Else
            lblBomState.Text = "N"
            lbl상태.Text = "BOM 새로 작성중.."
        End If

        fGridDetail.DataSource = bindingSource1
        ' Columns 1 to 3 follow the SELECT order (자재코드, 자재명, 수량), because column 0 is the grid's
        ' row-header column.
        fGridDetail.Cols(1).Width = 150
        fGridDetail.Cols(2).Width = 300
        fGridDetail.Cols(3).Width = 120
        ' 자재코드 cannot be typed; fGrid_ValidateEdit fills it from a resolved 자재명.
        fGridDetail.Cols(1).AllowEditing = False
        ' A blank row after the loaded data gives a place to enter a new component.
        fGridDetail.Rows.Add()

        ' N2 shows 수량 with the same two decimals that the query casts to.
        fGridDetail.Cols(3).Format = "N2"
    End Sub
    Public Sub SaveBomDetail()
        Select Case lblBomState.Text
            Case "N"
                Exit Sub
            Case "U"
                Exit Sub
        End Select

    End Sub

    Private Sub btnGdsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGdsAdd.Click
        fmInfoGds.ShowDialog()
    End Sub
    ''' <summary>
    ''' The finder hands back its pick through the shared ReciveValue fields; an empty ReciveValue1
    ''' means nothing was picked, and the current header and grid are left as they were.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        InitReciveValue()
        fmSlipFindGds.ShowDialog()
        If ReciveValue1 = "" Then Exit Sub
        lbl품목코드.Text = ReciveValue1
        lbl품명.Text = ReciveValue2
        lbl계정.Text = ReciveValue4
        ' Any 계정 other than 제품 is shown red on yellow; UCase makes the comparison ignore case.
        If UCase(ReciveValue4) <> UCase("제품") Then
            lbl계정.BackColor = Color.Red
            lbl계정.ForeColor = Color.Yellow
        Else
            lbl계정.BackColor = SystemColors.ControlLight
            lbl계정.ForeColor = SystemColors.ControlText
        End If
        InitSendValue()

        Call LoadBomDetail()
    End Sub

    Private Sub fmInfoGdsBomAddModify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '넘겨받은 품목코드로 품목 정보 찾기
        If SendValue1 = "" Then Exit Sub

        InitReciveValue()
        Call findBomGdsInfo(SendValue1)
        ' When the lookup finds nothing, the form stays blank and SendValue1 is not cleared.
        If ReciveValue1 = "" Then Exit Sub

        lbl품목코드.Text = ReciveValue1
        lbl품명.Text = ReciveValue2
        lbl계정.Text = ReciveValue4

        If UCase(ReciveValue4) <> UCase("제품") Then
            lbl계정.BackColor = Color.Red
            lbl계정.ForeColor = Color.Yellow
        Else
            lbl계정.BackColor = SystemColors.ControlLight
            lbl계정.ForeColor = SystemColors.ControlText
        End If
        InitSendValue()

        Call LoadBomDetail()

    End Sub

    ''' <summary>
    ''' Fills ReciveValue1, 2 and 4 with the code, name and 계정 (NULL becomes '' through ISNULL) only
    ''' when RunQrySelect reports exactly one row. A count of 0 shows a not-found message, and -1 or
    ''' any other count shows a failure message; in those cases the ReciveValue fields are not
    ''' written.
    ''' </summary>
    Private Sub findBomGdsInfo(ByVal findKey As String)
        Dim Retrun_Value
        Dim strQuery As String = ""
        strQuery += "SELECT                                                   " & vbCrLf
        strQuery += "       품목코드                                          " & vbCrLf
        strQuery += "     , 품명                                              " & vbCrLf
        strQuery += "     , ISNULL(계정,'')     AS 계정                       " & vbCrLf
        strQuery += "FROM                                                     " & vbCrLf
        strQuery += "     품목코드                                            " & vbCrLf
        strQuery += "WHERE                                                    " & vbCrLf
        ' Doubling each quote keeps the key inside the SQL string literal.
        strQuery += "       품목코드 = '" & Replace(findKey, "'", "''") & "'                      " & vbCrLf
        Debug.Print(strQuery)
        Try
            Select Case RunQrySelect(strQuery, modDatabase.OleRdr)
                Case 0
                    MessageBox.Show("검색 결과가 없습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    OleRdr.Close()
                Case 1
                    OleRdr.Read()
                    ReciveValue1 = OleRdr("품목코드").ToString
                    ReciveValue2 = OleRdr("품명").ToString
                    ReciveValue4 = OleRdr("계정")
                    OleRdr.Close()
                Case -1
                    Retrun_Value = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    Retrun_Value = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    '전표 내역에서 키 처리
    Private Sub fGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fGridDetail.KeyDown
        Debug.Print("fGrid_KeyDown")
        Dim intStartFormType = 0
        Select Case e.KeyCode
            ' Enter steps right until it reaches an editable column. Stepping past the last column
            ' throws IndexOutOfRangeException, and the handler uses that to wrap: a row with no
            ' 자재코드 returns to its own 자재명, while a filled row moves on to the next row's 자재명,
            ' adding and renumbering a row when it is already the last one.
            Case Keys.Enter
                ' Suppressing the key stops the grid's own Enter movement from running as well.
                e.SuppressKeyPress = True
                Try
                    Do
                        fGridDetail.Col += 1
                    Loop Until fGridDetail.Cols(fGridDetail.Col).AllowEditing
                Catch ex As IndexOutOfRangeException
                    If IsNothing(fGridDetail(fGridDetail.Row, "자재코드")) OrElse fGridDetail(fGridDetail.Row, "자재코드").ToString = "" Then
                        fGridDetail.Col = fGridDetail.Cols("자재명").Index
                    Else
                        Try
                            fGridDetail.Row += 1
                        Catch exf As IndexOutOfRangeException
                            fGridDetail.Rows.Add()
                            fGridDetail.Row = fGridDetail.Rows.Count - 1
                            GridNumbering(fGridDetail)
                        End Try
                        fGridDetail.Col = fGridDetail.Cols("자재명").Index
                    End If
                Catch ex As Exception
                End Try
            Case Keys.Delete
                e.SuppressKeyPress = True
                Try
                    ' The default button is Cancel, so pressing Enter at the prompt keeps the
                    ' rows.
                    If MessageBox.Show("현재 선택된 줄을 삭제 하시겠습니까?", "선택줄 삭제확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                        If fGridDetail.Selection.r1 = fGridDetail.Selection.r2 Then
                            fGridDetail.Rows.Remove(fGridDetail.Row)
                        Else
                            ' The count is r2 - r1 + 1; for example, a selection from row 2 to row
                            ' 4 removes 3 rows starting at row 2.
                            fGridDetail.Rows.RemoveRange(fGridDetail.Selection.r1, fGridDetail.Selection.r2 - (fGridDetail.Selection.r1 - 1))
                        End If
                        ' At least one data row is kept under the header; after everything is
                        ' deleted, a fresh blank row is added and initialised.
                        If fGridDetail.Rows.Count < 2 Then
                            fGridDetail.Rows.Add()
                            fGridDetail.Cols(3).Format = "N2"
                            fGridDetail.Row = fGridDetail.Rows.Count - 1
                            InitSlipGridRow(fGridDetail, fGridDetail.Rows.Count - 1)
                        End If
                        GridNumbering(fGridDetail)
                        e.Handled = True

                        fGridDetail.Col = fGridDetail.Cols("자재명").Index
                    End If
                Catch ex As Exception
                End Try
            Case Else
                ' Any other key switches grid editing on, so typing starts an edit.
                fGridDetail.AllowEditing = True
        End Select
    End Sub

    Private Sub fGrid_KeyDownEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fGridDetail.KeyDownEdit
        Debug.Print("fGrid_KeyDownEdit")
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter in the last column of the last row appends a numbered row and jumps to its
                ' 자재명. For example, with a row count of 4, pressing Enter on row 3 adds row 4.
                ' Enter in other columns is left to the grid.
                If fGridDetail.Row = fGridDetail.Rows.Count - 1 And fGridDetail.Col = fGridDetail.Cols.Count - 1 Then
                    fGridDetail.Rows.Add()
                    fGridDetail.Row = fGridDetail.Rows.Count - 1
                    GridNumbering(fGridDetail)
                    fGridDetail.TopRow = fGridDetail.Row
                    fGridDetail.Col = fGridDetail.Cols("자재명").Index
                ElseIf fGridDetail.Row < fGridDetail.Rows.Count - 1 And fGridDetail.Col = fGridDetail.Cols.Count - 1 Then
                    fGridDetail.Row += 1
                    fGridDetail.TopRow = fGridDetail.Row
                    fGridDetail.Col = fGridDetail.Cols("자재명").Index
                Else
                End If
            Case Else
        End Select
    End Sub

    Private Sub fGrid_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGridDetail.ValidateEdit
        ' Only a changed 자재명 triggers the lookup. When no code comes back, the editor reverts and
        ' the edit is cancelled, so the cell keeps its old value.
        If e.Col = fGridDetail.Cols("자재명").Index Then
            If fGridDetail.Editor.Text.Equals(fGridDetail(e.Row, e.Col)) = True Then Exit Sub
            InitReciveValue()
            mFindBOMGdsValidateEdit(sender, e, fGridDetail, StartEditValue, "")

            If ReciveValue1 = "" Then
                fGridDetail.Editor.Text = StartEditValue
                e.Cancel = True
            Else
                ' The row is reset before the new code is written into 자재코드 and the trimmed name
                ' is shown.
                InitSlipGridRow(fGridDetail, e.Row)
                fGridDetail(fGridDetail.Row, "자재코드") = ReciveValue1
                fGridDetail.Editor.Text = Trim(ReciveValue2)
                GridNumbering(fGridDetail)
            End If
        ElseIf e.Col = fGridDetail.Cols("수량").Index Then
            If fGridDetail.Editor.Text.Equals(fGridDetail(e.Row, e.Col)) = True Then Exit Sub
        End If
    End Sub

    Private Sub fGridDetail_AfterRowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDetail.AfterRowColChange
        ' Skips columns that cannot be edited in the direction of travel: moving right over a
        ' read-only column goes one column further right, and moving left over a read-only or
        ' hidden column goes one further left.
        If e.NewRange.c1 > e.OldRange.c1 Then
            If fGridDetail.Cols(e.NewRange.c1).AllowEditing = False Then
                fGridDetail.Col = e.NewRange.c1 + 1
            End If
        ElseIf e.NewRange.c1 < e.OldRange.c1 Then
            If fGridDetail.Cols(e.NewRange.c1).AllowEditing = False Or fGridDetail.Cols(e.NewRange.c1).Visible = False Then
                fGridDetail.Col = e.NewRange.c1 - 1
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Counts as success only when RunQryInsert returns 0. A return of -1 gives False with no
    ''' message here, and any other value shows an error.
    ''' </summary>
    Private Function SaveBom() As Boolean
        Dim ret As Boolean = False
        Dim InsCnt As Integer = 1
        Dim execute_SQL As String = ""
        execute_SQL = MakeSqlUpdate()
        Debug.Print(execute_SQL)
        Try
            Select Case RunQryInsert(execute_SQL)
                Case -1
                Case 0
                    ret = True
                    Debug.Print(ReciveValue1)
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            MessageBox.Show(ex.Message)
        End Try
        Return ret
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Validation, including the overwrite confirmation for state "U", runs before the
        ' permission check.
        If Not InputDataOK() Then Exit Sub
        btnSave.Focus()
        If UserPermission.P_ADMIN = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If SaveBom() Then
            Try
                ' An error while logging the history entry is ignored, so it cannot block the
                ' success message.
                Add_Emp_His(Uid, "BOM 추가/수정 저장", "품목코드BOM", "성공")
            Catch ex As Exception
            End Try
            MessageBox.Show("BOM 저장 성공....!!", "저장 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After a successful save the form goes back to an empty new BOM.
            Call InitSlip()
            lblBomState.Text = "N"
            lbl상태.Text = "BOM 새로 작성중.."
        End If


    End Sub

    ''' <summary>
    ''' Rejects the save when no parent is chosen, or when the grid's only data row has no 자재코드.
    ''' Every other row must be fully blank, or have both a non-empty 자재코드 and a nonzero 수량; for
    ''' example, a row with 수량 5 and no code fails. Editing an existing BOM also requires
    ''' confirmation.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        Dim insRow As Integer
        InputDataOK = True
        '에러 체크
        Dim tmp_err = False
        ' The result stays False from here, so every early Exit Function reports failure.
        InputDataOK = False
        If lbl품목코드.Text = "" Then
            MessageBox.Show("BOM을 구성할 품목을 선택하세요." + vbCrLf + vbCrLf + "기본품목을 선택하지 않고 전표를 저장할 수 없습니다.", "품목 지정 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If
        If fGridDetail.Rows.Count = 2 And IsDBNull(fGridDetail(1, "자재코드")) Then
            MessageBox.Show("자재사용내역이 없습니다. 최소 한개 이상의 자재를 선택하세요." + vbCrLf + vbCrLf + "자재를 선택하지 않고 전표를 저장할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        For insRow = 1 To fGridDetail.Rows.Count - 1
            ' Rows with both cells DBNull, such as the trailing entry row, are skipped.
            If IsDBNull(fGridDetail(insRow, "자재코드")) And IsDBNull(fGridDetail(insRow, "수량")) Then
                Continue For
            End If
            ' A cell value that cannot be compared with "" or 0 throws, which is reported as a
            ' general entry error.
            Try
                If _
                    (Not IsDBNull(fGridDetail(insRow, "자재코드")) And Not IsDBNull(fGridDetail(insRow, "수량"))) And _
                    (fGridDetail(insRow, "자재코드") <> "") And (fGridDetail(insRow, "수량") <> 0) Then
                    Continue For
                End If
            Catch ex As Exception
                MessageBox.Show("입력 내역에 오류가 있습니다. 확인하세요.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End Try
            MessageBox.Show("자재코드가 없거나 수량만 지정할 수 없습니다.", "내역 에러", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        Next

        If UCase(lblBomState.Text) = "U" Then
            If MessageBox.Show("수정한 BOM을 저장하시겠습니까?" + vbCrLf + "저장후에는 복구되지 않습니다.", "수정저장 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Cancel Then Exit Function
        End If
        InputDataOK = True
    End Function

    Private Function MakeSqlUpdate() As String
        Dim MakeHeadSQL As String
        MakeSqlUpdate = ""
        MakeHeadSQL = ""

        Try
            MakeHeadSQL += "-- 변수 선언 시작                                                          " & vbCrLf
            MakeHeadSQL += "DECLARE @품목코드        NVARCHAR(50)                                      " & vbCrLf
            MakeHeadSQL += "DECLARE @자재코드        NVARCHAR(50)                                      " & vbCrLf

            MakeHeadSQL += "DECLARE @수량            decimal(10,2)                                     " & vbCrLf
            MakeHeadSQL += "-- 변수 선언 끝                                                            " & vbCrLf

            MakeHeadSQL += "SET @품목코드 = '" & lbl품목코드.Text.Trim.Replace("'", "''") & "'                            " & vbCrLf

            MakeHeadSQL += "-- 전표 번호 만들기 끝...                                                  " & vbCrLf
            ' The delete comes before the inserts, so saving again replaces the stored rows
            ' instead of adding to them.
            MakeHeadSQL += "    DELETE FROM [품목코드bom]  WHERE [품목코드] = @품목코드                " & vbCrLf

            For i As Integer = 1 To fGridDetail.Rows.Count - 1
                If IsDBNull(fGridDetail(i, "자재코드")) And IsDBNull(fGridDetail(i, "수량")) Then
                    Continue For
                End If

                ' Rows whose 자재코드 is empty produce no INSERT, even when a 수량 is present.
                If IsNothing(fGridDetail(i, "자재코드")) Or fGridDetail(i, "자재코드") = "" Then
                    Continue For
                End If

                MakeHeadSQL += "SET @자재코드 =  '" & Replace(CStr(fGridDetail(i, "자재코드")), "'", "''") & "';  " & vbCrLf
                MakeHeadSQL += "SET @수량     =  " & fGridDetail(i, "수량") & ";        " & vbCrLf

                MakeHeadSQL += "INSERT INTO [품목코드bom]                                    " & vbCrLf
                MakeHeadSQL += "    (                                                        " & vbCrLf
                MakeHeadSQL += "     품목코드                                                " & vbCrLf
                MakeHeadSQL += "    ,자재코드                                                " & vbCrLf
                MakeHeadSQL += "    ,수량                                                    " & vbCrLf
                MakeHeadSQL += "    )                                                        " & vbCrLf

                MakeHeadSQL += "    VALUES                                                   " & vbCrLf
                MakeHeadSQL += "    (                                                        " & vbCrLf
                MakeHeadSQL += "        @품목코드                                            " & vbCrLf
                MakeHeadSQL += "     ,  @자재코드                                            " & vbCrLf
                MakeHeadSQL += "     ,  @수량                                                " & vbCrLf
                MakeHeadSQL += "    );                                                       " & vbCrLf
            Next

            MakeHeadSQL += "SELECT @품목코드;                                                                 " & vbCrLf
            MakeSqlUpdate = MakeHeadSQL

        Catch ex As Exception
            Debug.Print(ex.Message)
            ' When the build fails, an empty batch is returned and SaveBom passes it on unchanged.
            MakeSqlUpdate = ""
        End Try
        Debug.Print(MakeHeadSQL)
    End Function

End Class
