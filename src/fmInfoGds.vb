''' <summary>
''' Maintains the item rows of the [품목코드] table through a C1FlexGrid filled by 품목코드TableAdapter and
''' a set of edit controls beside it. Selecting a grid row copies its cells into the controls and
''' records the loaded name in lbl품명Working. Save builds a T-SQL batch from the controls and runs it
''' through modDatabase.RunQryInsert: a blank lbl품목코드 means insert, and a loaded row whose name was
''' edited can be inserted as a new item instead of updated. After a successful save the grid is
''' refilled, the inputs are cleared, and the code read back through ReciveValue1 is shown in
''' txt직전작업코드 so lblCopyInfo can reload it as a template. Side labels add lookup names for the three
''' combo boxes or rename the loaded item, and every write path first checks a UserPermission flag.
''' The Load handler has to run before any of this, because it sets the adapter connection strings
''' and fills the combo lists.
''' </summary>
Public Class fmInfoGds
    ''' <summary>
    ''' Previous search text; the Enter handler in txtFindKey compares the trimmed box text with it
    ''' to decide whether a fresh lookup is needed or the last ReciveValue1 can be reused.
    ''' </summary>
    Dim lastfindstring As String = ""
    Dim lastdrpos As Integer = 0
    Dim DR() As DataRow
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only resets the inputs and writes nothing to the database; F3 in the form KeyDown handler
    ''' reaches it as well.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ' Gated by the same add permission as Save, so a user who cannot add items cannot blank
        ' the form to start one either.
        If UserPermission.P_BASE_INFO_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' 품목 정보 초기화
        InputDataClear()
    End Sub

    ''' <summary>
    ''' Also reached through F5 in the form KeyDown handler. The branch taken depends on lbl품목코드,
    ''' which holds the code of the loaded row, and on lbl품명Working, which holds the name as it was
    ''' loaded.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If UserPermission.P_BASE_INFO_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Taking focus away from whichever input is being edited happens before validation and SQL
        ' building read the control values.
        btnSave.Focus()

        ' InputDataOK rejects a blank name and puts focus back on txt품명, so the second Focus call
        ' only runs once validation has passed.
        If InputDataOK() = False Then
            Exit Sub
        End If
        btnSave.Focus()

        ' 입력창에 품목코드가 있으면 업데이트
        ' 품목코드가 없으면 새로 추가 TypeNewSave
        ' 품목코드가 있는데 품명이 변경되었으면 TypeNewSave
        If lbl품목코드.Text.Trim() <> "" Then
            ' A loaded row whose name was edited asks whether to save it as a new item. For
            ' example, a row loaded as "Bolt" and edited to "Bolt M6" shows the prompt. OK inserts
            ' a new row with a fresh code and leaves the "Bolt" row untouched. Cancel is the
            ' default button and saves nothing, and the inputs keep their values.
            If lbl품명Working.Text <> "" And lbl품명Working.Text <> txt품명.Text.Trim Then
                If MessageBox.Show("작업중인 품목명과 수정된 품목명이 다릅니다. 신규 추가 품목으로 저장하시겠습니까?", "신규 추가 저장 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                    ' Only a True result from SaveGds logs history and resets the screen; on False
                    ' the edited values stay in place for another try.
                    If SaveGds(modVar.EnumSaveType.TypeNewSave) = True Then
                        Try
                            ' The history write sits in its own empty Catch, so a logging failure
                            ' does not stop the reload and clearing that follow the committed
                            ' save.
                            modDatabase.Add_Emp_His(modGlobalVal.Uid, "품목정보_추가", "품목코드", txt품목코드.Text & "추가 성공 ," & txt품명.Text & " 추가 성공")
                        Catch ex As Exception

                        End Try

                        ' Clearing after the reload overwrites anything that AfterRowColChange
                        ' copies into the inputs if the refill moves the grid row, so the form
                        ' ends blank and ready for the next entry.
                        GridDataReload()
                        InputDataClear()
                        Exit Sub

                    End If
                End If
            Else
                ' The name is unchanged, or no working name was loaded, so the existing row
                ' identified by lbl품목코드 is updated; SaveGds shows its own confirmation prompt
                ' before running.
                If SaveGds(modVar.EnumSaveType.TypeUpdateSave) = True Then
                    Try
                        ' The history text records the loaded code, then an arrow, then the
                        ' contents of txt품목코드.
                        modDatabase.Add_Emp_His(modGlobalVal.Uid, "품목정보_수정", "품목코드", lbl품목코드.Text & "->" & txt품목코드.Text & "수정 성공 ," & txt품명.Text & " 수정 성공")
                    Catch ex As Exception

                    End Try

                    GridDataReload()
                    InputDataClear()
                    Exit Sub
                End If
            End If
        Else
            ' No loaded code means the inputs describe a new item, so it is inserted without any
            ' prompt.
            If SaveGds(modVar.EnumSaveType.TypeNewSave) = True Then
                Try
                    modDatabase.Add_Emp_His(modGlobalVal.Uid, "품목정보_추가", "품목코드", txt품목코드.Text & "추가 성공 ," & txt품명.Text & " 추가 성공")
                Catch ex As Exception

                End Try

                GridDataReload()
                InputDataClear()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the batch builder by save type, asks for confirmation on updates only, and runs the
    ''' batch. It returns True only when RunQryInsert returns 0. A cancelled prompt, any other
    ''' return value, or an exception all give False, which callers treat as nothing saved.
    ''' </summary>
    Private Function SaveGds(st As modVar.EnumSaveType) As Boolean
        Dim result As Boolean = False
        Dim EditType As Integer = 1
        'EditType = 0 신규 업데이트 , 1 업데이트
        Dim strSQL As String = ""
        Dim int업데이트결과 As Integer

        Select Case st
            Case modVar.EnumSaveType.TypeNewSave
                strSQL = MakeSqlNew()
            Case modVar.EnumSaveType.TypeUpdateSave
                strSQL = MakeSqlUpdate()
            Case Else
        End Select
        Debug.Print(strSQL)

        ' The default button is Cancel, so pressing Enter on the prompt does not overwrite the
        ' row. Cancel exits with result still False, so the caller skips the reload and keeps the
        ' inputs.
        If st = modVar.EnumSaveType.TypeUpdateSave Then
            If MessageBox.Show("현재 품목을 수정 저장하시겠습니까?" & vbCrLf & vbCrLf & "수정사항은 복구되지 않습니다.", "업데이트 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                Exit Function
            End If
        End If

        Try
            ' This form treats a return of 0 as success. Other values other than -1 get a generic
            ' stop message, and exceptions from the call are shown to the user as text.
            int업데이트결과 = modDatabase.RunQryInsert(strSQL)
            Select Case int업데이트결과
                Case -1
                Case 0
                    result = True
                    ' Both batches end by selecting @품목코드, and ReciveValue1 is read right after as
                    ' the code to show. The box stays read-only for the user and is written only
                    ' here, so lblCopyInfo always has the last saved code.
                    txt직전작업코드.ReadOnly = False
                    txt직전작업코드.Text = ReciveValue1
                    txt직전작업코드.ReadOnly = True
                    Debug.Print(ReciveValue1)
                    SendValue1 = ""
                    SendValue2 = ""
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Builds an insert batch. All values go into T-SQL variables first, the new code is computed
    ''' inside the batch, and the batch ends by selecting that code. Values from the controls are
    ''' spliced in as literals, so every text value has its quotes doubled before it is embedded.
    ''' </summary>
    Private Function MakeSqlNew() As String
        Dim result As String = ""
        Dim strSQL As String = ""
        result = ""
        Try
            strSQL = strSQL & "-- 변수 선언 시작                                                                 " & vbCrLf
            strSQL = strSQL & "-- 변수 선언 시작                                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @품목코드    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @품명        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @단위        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @계정        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @그룹        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @ITEM        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @UP          INT                                           --UP 판매      " & vbCrLf
            strSQL = strSQL & "DECLARE @PP          INT                                           --PP 구매      " & vbCrLf
            strSQL = strSQL & "DECLARE @생성일자    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @재고유무    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @단종여부    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @포장수량    INT                                                          " & vbCrLf
            strSQL = strSQL & "                                                                                  " & vbCrLf
            strSQL = strSQL & "SELECT                                                                                                       " & vbCrLf
            ' The new code is one more than the largest numeric code. For example, with codes '41'
            ' and '42' each becomes an INT plus 1, so 42 becomes 43. FORMAT pads the result to
            ' '0000000043' so that MAX on the strings agrees with numeric order. The outer CAST
            ' drops the padding, so @품목코드 receives 43. On an empty table MAX yields NULL and
            ' ISNULL gives 1. NULL codes count as 0. Every existing code must convert to INT or
            ' the whole batch fails.
            strSQL = strSQL & "    @품목코드 = CAST( isnull(MAX(FORMAT(CAST(ISNULL([품목코드],'0') AS INT) + 1,'0000000000')),1) AS INT )   " & vbCrLf
            strSQL = strSQL & "FROM                                                                              " & vbCrLf
            strSQL = strSQL & "    [LIGHTERP].[DBO].[품목코드]                                                   " & vbCrLf
            ' Doubling single quotes keeps the literal closed; an input of O'Ring is embedded as
            ' 'O''Ring'.
            strSQL = strSQL & "SET @품명     = '" & txt품명.Text.Trim().Replace("'", "''") & "'                                       " & vbCrLf
            strSQL = strSQL & "SET @단위     = '" & txt단위.Text.Trim().Replace("'", "''") & "'                                       " & vbCrLf
            ' Convert.ToString turns a Nothing SelectedValue into an empty string, so a combo with
            ' no selection stores '' rather than failing.
            strSQL = strSQL & "SET @계정     = '" & Convert.ToString(cbo계정.SelectedValue).Replace("'", "''") & "'                                   " & vbCrLf
            strSQL = strSQL & "SET @그룹     = '" & Convert.ToString(cbo그룹.SelectedValue).Replace("'", "''") & "'                                   " & vbCrLf
            strSQL = strSQL & "SET @ITEM     = '" & Convert.ToString(cbo아이템.SelectedValue).Replace("'", "''") & "'                                 " & vbCrLf

            ' A DBNull value is written as 0; otherwise the value is concatenated as text, so 1500
            ' yields SET @UP = 1500. IIf evaluates both branches before choosing one.
            strSQL = strSQL & "SET @UP       =  " & IIf(IsDBNull(txtUP.Value) = True, 0, txtUP.Value) & " --UP 판매     " & vbCrLf
            strSQL = strSQL & "SET @PP       =  " & IIf(IsDBNull(txtPP.Value) = True, 0, txtPP.Value) & " --PP 구매     " & vbCrLf

            strSQL = strSQL & "SET @생성일자 = GETDATE()                                                         " & vbCrLf
            ' The checkboxes map to a 'v' or 'x' marker or to SQL NULL. InputDataLoad reads back
            ' only whether the cell is null, so any non-null value checks the box again.
            strSQL = strSQL & "SET @재고유무 =  " & IIf(chk재고유무.Checked = True, "'v'", "NULL") & "                  " & vbCrLf
            strSQL = strSQL & "SET @단종여부 =  " & IIf(chk단종여부.Checked = True, "'x'", "NULL") & "                  " & vbCrLf
            strSQL = strSQL & "SET @포장수량 =  " & IIf(IsDBNull(txt포장수량.Value) = True, 0, txt포장수량.Value) & "   " & vbCrLf
            strSQL = strSQL & "                                                                                  " & vbCrLf
            strSQL = strSQL & "INSERT INTO [dbo].[품목코드]                                                      " & vbCrLf
            strSQL = strSQL & "            (                                                                     " & vbCrLf
            strSQL = strSQL & "             [품목코드],[품명],[단위],[계정],[그룹],[item],[U/P],[p/p]            " & vbCrLf
            strSQL = strSQL & "            ,[생성일자],[재고유무],[단종여부],[포장수량]                          " & vbCrLf
            strSQL = strSQL & "            )                                                                     " & vbCrLf
            strSQL = strSQL & "     VALUES                                                                       " & vbCrLf
            strSQL = strSQL & "           (                                                                      " & vbCrLf
            strSQL = strSQL & "             @품목코드,@품명,@단위,@계정,@그룹,@ITEM,@UP,@PP                      " & vbCrLf
            strSQL = strSQL & "            ,@생성일자,@재고유무,@단종여부,@포장수량                              " & vbCrLf
            strSQL = strSQL & "           )                                                                      " & vbCrLf
            strSQL = strSQL & "/* ------------------------------------------------------------------------  */   " & vbCrLf
            ' Returns the computed code as the batch result, which is what SaveGds reads back
            ' after the run.
            strSQL = strSQL & "SELECT @품목코드;                                                                 " & vbCrLf

            result = strSQL
        Catch ex As Exception
            Debug.Print(ex.Message)
            result = ""
        End Try

        Debug.Print(strSQL)
        Return result
    End Function
    ''' <summary>
    ''' Builds an update batch with the same variables and literal handling as the insert batch. The
    ''' row is matched on the loaded code in lbl품목코드 and every column is rewritten.
    ''' </summary>
    Private Function MakeSqlUpdate() As String
        Dim result As String = ""
        Dim strSQL As String = ""
        result = ""
        Try
            strSQL = strSQL & "-- 변수 선언 시작                                                                 " & vbCrLf
            strSQL = strSQL & "-- 변수 선언 시작                                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @품목코드    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @품명        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @단위        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @계정        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @그룹        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @ITEM        NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @UP          INT                                                          " & vbCrLf
            strSQL = strSQL & "DECLARE @PP          INT                                                          " & vbCrLf
            strSQL = strSQL & "DECLARE @생성일자    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @재고유무    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @단종여부    NVARCHAR(50)                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @포장수량    INT                                                          " & vbCrLf
            strSQL = strSQL & "                                                                                  " & vbCrLf
            ' @품목코드 comes from lbl품목코드 rather than txt품목코드, so the key column is set to the value
            ' it already has and this path never changes an item's code.
            strSQL = strSQL & "SET @품목코드 = '" & lbl품목코드.Text.Trim().Replace("'", "''") & "'                                   " & vbCrLf
            strSQL = strSQL & "SET @품명     = '" & txt품명.Text.Trim().Replace("'", "''") & "'                                       " & vbCrLf
            strSQL = strSQL & "SET @단위     = '" & txt단위.Text.Trim().Replace("'", "''") & "'                                       " & vbCrLf
            strSQL = strSQL & "SET @계정     = '" & Convert.ToString(cbo계정.SelectedValue).Replace("'", "''") & "'                                   " & vbCrLf
            strSQL = strSQL & "SET @그룹     = '" & Convert.ToString(cbo그룹.SelectedValue).Replace("'", "''") & "'                                   " & vbCrLf
            strSQL = strSQL & "SET @ITEM     = '" & Convert.ToString(cbo아이템.SelectedValue).Replace("'", "''") & "'                                 " & vbCrLf
            strSQL = strSQL & "SET @UP       =  " & IIf(IsDBNull(txtUP.Value) = True, 0, txtUP.Value) & "               " & vbCrLf
            strSQL = strSQL & "SET @PP       =  " & IIf(IsDBNull(txtPP.Value) = True, 0, txtPP.Value) & "               " & vbCrLf
            ' Every update also rewrites [생성일자] with the current time, so after an update the
            ' column holds the time of the last full save.
            strSQL = strSQL & "SET @생성일자 = GETDATE()                                                         " & vbCrLf
            strSQL = strSQL & "SET @재고유무 =  " & IIf(chk재고유무.Checked = True, "'v'", "NULL") & "                  " & vbCrLf
            strSQL = strSQL & "SET @단종여부 =  " & IIf(chk단종여부.Checked = True, "'x'", "NULL") & "                  " & vbCrLf
            strSQL = strSQL & "SET @포장수량 =  " & IIf(IsDBNull(txt포장수량.Value) = True, 0, txt포장수량.Value) & "   " & vbCrLf
            strSQL = strSQL & "                                                                                  " & vbCrLf
            strSQL = strSQL & "UPDATE [dbo].[품목코드]                                                           " & vbCrLf
            strSQL = strSQL & "    SET                                                                           " & vbCrLf
            strSQL = strSQL & "           [품목코드]   = @품목코드                                                " & vbCrLf
            strSQL = strSQL & "          ,[품명]       = @품명                                                   " & vbCrLf
            strSQL = strSQL & "          ,[단위]       = @단위                                                   " & vbCrLf
            strSQL = strSQL & "          ,[계정]       = @계정                                                   " & vbCrLf
            strSQL = strSQL & "          ,[그룹]       = @그룹                                                   " & vbCrLf
            strSQL = strSQL & "          ,[item]       = @ITEM                                                   " & vbCrLf
            strSQL = strSQL & "          ,[U/P]        = @UP                                                     " & vbCrLf
            strSQL = strSQL & "          ,[p/p]        = @PP                                                     " & vbCrLf
            strSQL = strSQL & "          ,[생성일자]   = @생성일자                                               " & vbCrLf
            strSQL = strSQL & "          ,[재고유무]   = @재고유무                                               " & vbCrLf
            strSQL = strSQL & "          ,[단종여부]   = @단종여부                                               " & vbCrLf
            strSQL = strSQL & "          ,[포장수량]   = @포장수량                                               " & vbCrLf
            strSQL = strSQL & "WHERE                                                                             " & vbCrLf
            ' The WHERE value is the same loaded code, quoted the same way, so exactly the rows
            ' carrying that code are affected.
            strSQL = strSQL & "      [품목코드]  = '" & lbl품목코드.Text.Trim().Replace("'", "''") & "'                               " & vbCrLf
            strSQL = strSQL & "/* ------------------------------------------------------------------------  */   " & vbCrLf
            ' The update batch also ends by selecting the code, which is what SaveGds shows in
            ' txt직전작업코드 after an update.
            strSQL = strSQL & "SELECT @품목코드;                                                                 " & vbCrLf

            result = strSQL
        Catch ex As Exception
            Debug.Print(ex.Message)
            result = ""
        End Try

        Debug.Print(strSQL)
        Return result
    End Function
    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        If UserPermission.P_IMPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Writes the grid to a workbook with the fixed name 품목리스트.XLSX in a folder the user picks.
    ''' Cancelling the folder dialog does nothing.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        If UserPermission.P_EXPORT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dlg As New FolderBrowserDialog
        Dim fName As String
        Dim result As DialogResult

        dlg.ShowNewFolderButton = True

        result = dlg.ShowDialog()
        fName = "품목리스트.XLSX"

        If result = Windows.Forms.DialogResult.OK Then
            Try
                ' IncludeFixedCells exports the header row with the data, and VisibleOnly leaves
                ' out hidden rows and columns, so the file matches what the grid shows.
                fGrid.SaveExcel(dlg.SelectedPath & "\" & fName.Trim(), C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells Or C1.Win.C1FlexGrid.FileFlags.VisibleOnly)
                MessageBox.Show(fName & " 파일 저장성공..." & vbCrLf & vbCrLf & dlg.SelectedPath & "에 저장되었습니다", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                dlg = Nothing
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Setup order matters. Connection strings must be set before any Fill. The three combo lists
    ''' are filled before the grid, because the grid fill can trigger InputDataLoad, which skips
    ''' assigning any combo that has no items yet.
    ''' </summary>
    Private Sub fmInfoGds_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The font name and size come from Reg_Get_Value; CSng converts the size because the Font
        ' constructor takes a Single.
        Me.fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), CSng(Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", 9)))

        품목코드TableAdapter.Connection.ConnectionString = modDatabase.SqlConnectString.ConnectionString
        품목코드TableAdapter.ClearBeforeFill = True

        계정목록TableAdapter.Connection.ConnectionString = modDatabase.SqlConnectString.ConnectionString
        계정목록TableAdapter.ClearBeforeFill = True

        그룹목록TableAdapter.Connection.ConnectionString = modDatabase.SqlConnectString.ConnectionString
        그룹목록TableAdapter.ClearBeforeFill = True

        아이템목록TableAdapter.Connection.ConnectionString = modDatabase.SqlConnectString.ConnectionString
        아이템목록TableAdapter.ClearBeforeFill = True

        '콤보박스 데이터 채워넣기 
        계정목록TableAdapter.Fill(Me.LightERPDataSet.계정목록)
        그룹목록TableAdapter.Fill(Me.LightERPDataSet.그룹목록)
        아이템목록TableAdapter.Fill(Me.LightERPDataSet.아이템목록)

        ' ClearBeforeFill was set to True above, so this and every later reload replace the table
        ' contents instead of appending duplicate rows.
        GridDataReload()

    End Sub
    ''' <summary>
    ''' Refills the item table behind the grid and lets the grid size its cells to the new data. It
    ''' is shared by Load, Save, Refresh and the rename label.
    ''' </summary>
    Private Sub GridDataReload()
        Me.Cursor = Cursors.WaitCursor
        품목코드TableAdapter.Fill(Me.LightERPDataSet.품목코드)
        Me.fGrid.AutoResize = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Copies the newly selected grid row into the edit controls. DBNull cells become an empty
    ''' string, 0, or the combo value 미지정.
    ''' </summary>
    Private Sub InputDataLoad(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs)

        ' Row 0 is the fixed header and -1 means no row, so only data rows from 1 upward are
        ' loaded.
        If e.NewRange.r1 < 1 Then
            Exit Sub
        End If

        lbl품목코드.Text = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "품목코드")) = True, "", fGrid.Item(e.NewRange.r1, "품목코드"))
        txt품명.Text = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "품명")) = True, "", fGrid.Item(e.NewRange.r1, "품명"))
        ' Records the name as loaded. btnSave_Click compares the edited name against it to choose
        ' between updating this row and inserting a new one.
        lbl품명Working.Text = txt품명.Text
        txt단위.Text = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "단위")) = True, "", fGrid.Item(e.NewRange.r1, "단위"))

        ' A combo with no items is left alone; only a filled list gets a SelectedValue assigned.
        If Not cbo계정.Items.Count < 1 Then cbo계정.SelectedValue = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "계정")) = True, "미지정", fGrid.Item(e.NewRange.r1, "계정"))
        If Not cbo그룹.Items.Count < 1 Then cbo그룹.SelectedValue = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "그룹")) = True, "미지정", fGrid.Item(e.NewRange.r1, "그룹"))
        If Not cbo아이템.Items.Count < 1 Then cbo아이템.SelectedValue = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "item")) = True, "미지정", fGrid.Item(e.NewRange.r1, "item"))
        txtUP.Value = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "U/P")) = True, 0, fGrid.Item(e.NewRange.r1, "U/P"))
        txtPP.Value = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "P/P")) = True, 0, fGrid.Item(e.NewRange.r1, "P/P"))
        ' A box is checked for any non-null cell, matching how the save batches store either a
        ' marker or NULL.
        chk단종여부.Checked = Not IsDBNull(fGrid.Item(e.NewRange.r1, "단종여부"))
        chk재고유무.Checked = Not IsDBNull(fGrid.Item(e.NewRange.r1, "재고유무"))
        txt포장수량.Value = IIf(IsDBNull(fGrid.Item(e.NewRange.r1, "포장수량")) = True, 0, fGrid.Item(e.NewRange.r1, "포장수량"))

    End Sub
    ''' <summary>
    ''' Returns the inputs to a blank new-item state. Because lbl품목코드 becomes empty, the next Save
    ''' takes the insert branch whatever lbl품명Working still holds.
    ''' </summary>
    Private Sub InputDataClear()
        ' 품목 정보 초기화
        lbl품목코드.Text = ""
        txt품명.Text = ""
        txt단위.Text = ""
        ' Each combo falls back to its first list entry, but only when its list has items, since
        ' SelectedIndex 0 needs at least one.
        If Not cbo계정.Items.Count < 1 Then cbo계정.SelectedIndex = 0
        If Not cbo그룹.Items.Count < 1 Then cbo그룹.SelectedIndex = 0
        If Not cbo아이템.Items.Count < 1 Then cbo아이템.SelectedIndex = 0
        txtUP.Value = 0
        txtPP.Value = 0
        chk단종여부.Checked = False
        chk재고유무.Checked = False
        txt포장수량.Value = 0
        ' Focus lands on the name box, the only field InputDataOK requires.
        txt품명.Focus()

    End Sub

    ''' <summary>
    ''' The event fires on column moves within the same row as well, which simply reloads the same
    ''' values.
    ''' </summary>
    Private Sub fGrid_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGrid.AfterRowColChange
        InputDataLoad(sender, e)
    End Sub
    ''' <summary>
    ''' F3 and F5 reuse the button handlers, passing the KeyEventArgs as their EventArgs. F7 jumps
    ''' to the search box and F11 jumps to the grid.
    ''' </summary>
    Private Sub fmInfoGds_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode

            Case Keys.F3
                btnNew_Click(sender, e)
            Case Keys.F5
                btnSave_Click(sender, e)
            Case Keys.F6
            Case Keys.F7
                txtFindKey.Focus()
            Case Keys.F8
            Case Keys.F9
            Case Keys.F11 And e.Control
            Case Keys.F11
                fGrid.Focus()
            Case Keys.F12
            Case e.Alt And Keys.Left
            Case e.Alt And Keys.Right
            Case e.Alt And Keys.Up
            Case e.Alt And Keys.Down
            Case e.Alt And Keys.Home
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Returns True only when the trimmed name is non-blank. On failure it warns the user and
    ''' returns focus to txt품명.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        Dim result As Boolean = False

        If txt품명.Text.Trim() = "" Then
            MessageBox.Show("품명이 없습니다.", "입력값 체크 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt품명.Focus()
            Exit Function
        End If

        result = True
        Return result
    End Function

    ''' <summary>
    ''' One handler serves every listed input. Enter is marked handled so the control does not
    ''' process the carriage return. Focus then moves to the next tab stop, descending into nested
    ''' containers and wrapping past the last one.
    ''' </summary>
    Private Sub txt품목코드_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt품명.KeyPress, cbo계정.KeyPress, cbo그룹.KeyPress, cbo아이템.KeyPress, txt포장수량.KeyPress, txtUP.KeyPress, txtPP.KeyPress, chk재고유무.KeyPress, chk단종여부.KeyPress, txt단위.KeyPress
        '품목코드 입력창에서 Enter입력시 다음 입력창으로 넘어감
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Adds a group name typed into an InputBox to TBL_그룹 and refreshes the group combo list on
    ''' success. An empty return, which is also what Cancel gives, exits without a query.
    ''' </summary>
    Private Sub lbl그룹추가_Click(sender As Object, e As EventArgs) Handles lbl그룹추가.Click
        If UserPermission.P_BASE_INFO_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim strSQL As String = ""
        Dim strInput As String = ""
        Dim int업데이트결과 As Integer
        strInput = InputBox("", "그룹명 추가", "")
        If strInput = "" Then
            Exit Sub
        End If

        Try
            strSQL = strSQL & "-- 변수 선언 시작                                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @그룹명    NVARCHAR(50)                                                   " & vbCrLf
            ' The trimmed name has its quotes doubled before being embedded, as in the item
            ' batches.
            strSQL = strSQL & "SET @그룹명     = '" & strInput.Trim().Replace("'", "''") & "'                                 " & vbCrLf
            strSQL = strSQL & "INSERT INTO TBL_그룹                                                              " & vbCrLf
            strSQL = strSQL & "            (                                                                     " & vbCrLf
            strSQL = strSQL & "             [그룹명]                                                             " & vbCrLf
            strSQL = strSQL & "            )                                                                     " & vbCrLf
            strSQL = strSQL & "     VALUES                                                                       " & vbCrLf
            strSQL = strSQL & "           (                                                                      " & vbCrLf
            strSQL = strSQL & "             @그룹명                                                              " & vbCrLf
            strSQL = strSQL & "           )                                                                      " & vbCrLf
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Try
            ' In this handler a return of 1 is reported as an already-stored group name, and 0
            ' triggers a refill of the group list so the new name shows in cbo그룹 at once.
            int업데이트결과 = modDatabase.RunQryInsert(strSQL)
            Select Case int업데이트결과
                Case -1

                Case 1
                    MessageBox.Show("이미 저장된 그룹명입니다.", "저장오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 0
                    그룹목록TableAdapter.Fill(Me.LightERPDataSet.그룹목록)
                    MessageBox.Show("그룹명 저장 성공", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the group label, but for account names in TBL_계정. On success it refills the
    ''' account list behind cbo계정.
    ''' </summary>
    Private Sub lbl계정추가_Click(sender As Object, e As EventArgs) Handles lbl계정추가.Click
        If UserPermission.P_BASE_INFO_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim strSQL As String = ""
        Dim strInput As String = ""
        Dim int업데이트결과 As Integer
        strInput = InputBox("", "계정명 추가", "")
        If strInput = "" Then
            Exit Sub
        End If

        Try
            strSQL = strSQL & "-- 변수 선언 시작                                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @계정명    NVARCHAR(50)                                                   " & vbCrLf
            strSQL = strSQL & "SET @계정명     = '" & strInput.Trim().Replace("'", "''") & "'                                 " & vbCrLf
            strSQL = strSQL & "INSERT INTO TBL_계정                                                              " & vbCrLf
            strSQL = strSQL & "            (                                                                     " & vbCrLf
            strSQL = strSQL & "             [계정명]                                                             " & vbCrLf
            strSQL = strSQL & "            )                                                                     " & vbCrLf
            strSQL = strSQL & "     VALUES                                                                       " & vbCrLf
            strSQL = strSQL & "           (                                                                      " & vbCrLf
            strSQL = strSQL & "             @계정명                                                              " & vbCrLf
            strSQL = strSQL & "           )                                                                      " & vbCrLf
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Try
            ' A return of 1 means the account name is already stored, 0 refreshes the list, and
            ' other values other than -1 get the generic stop message.
            int업데이트결과 = modDatabase.RunQryInsert(strSQL)
            Select Case int업데이트결과
                Case -1

                Case 1
                    MessageBox.Show("이미 저장된 계정명입니다.", "저장오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 0
                    계정목록TableAdapter.Fill(Me.LightERPDataSet.계정목록)
                    MessageBox.Show("계정명 저장 성공", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow for item-type names in TBL_아이템. On success it refills the list behind cbo아이템.
    ''' </summary>
    Private Sub lbl아이템추가_Click(sender As Object, e As EventArgs) Handles lbl아이템추가.Click
        If UserPermission.P_BASE_INFO_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim strSQL As String = ""
        Dim strInput As String = ""
        Dim int업데이트결과 As Integer
        strInput = InputBox("", "아이템명 추가", "")
        If strInput = "" Then
            Exit Sub
        End If

        Try
            strSQL = strSQL & "-- 변수 선언 시작                                                                 " & vbCrLf
            strSQL = strSQL & "DECLARE @아이템명    NVARCHAR(50)                                                   " & vbCrLf
            strSQL = strSQL & "SET @아이템명     = '" & strInput.Trim().Replace("'", "''") & "'                                 " & vbCrLf
            strSQL = strSQL & "INSERT INTO TBL_아이템                                                             " & vbCrLf
            strSQL = strSQL & "            (                                                                     " & vbCrLf
            strSQL = strSQL & "             [아이템명]                                                             " & vbCrLf
            strSQL = strSQL & "            )                                                                     " & vbCrLf
            strSQL = strSQL & "     VALUES                                                                       " & vbCrLf
            strSQL = strSQL & "           (                                                                      " & vbCrLf
            strSQL = strSQL & "             @아이템명                                                              " & vbCrLf
            strSQL = strSQL & "           )                                                                      " & vbCrLf
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Try
            ' Result handling matches the other two add labels, with 1 reported as a duplicate
            ' name and 0 refreshing the list.
            int업데이트결과 = modDatabase.RunQryInsert(strSQL)
            Select Case int업데이트결과
                Case -1

                Case 1
                    MessageBox.Show("이미 저장된 아이템명입니다.", "저장오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 0
                    아이템목록TableAdapter.Fill(Me.LightERPDataSet.아이템목록)
                    MessageBox.Show("아이템명 저장 성공", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the IME to Hangul for typing search text and selects the existing text so new
    ''' typing replaces it. SelectAll is called late-bound on sender.
    ''' </summary>
    Private Sub txtFindKey_GotFocus(sender As Object, e As EventArgs) Handles txtFindKey.GotFocus
        Me.ImeMode = Windows.Forms.ImeMode.Hangul
        sender.SelectAll()
        txtBoxGotFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Enter on a blank box clears it and moves on. Otherwise a lookup is run only when the text
    ''' differs from lastfindstring. The resulting code in ReciveValue1 is then located in the 품목코드
    ''' column and that row is selected.
    ''' </summary>
    Private Sub txtFindList1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFindKey.KeyDown
        Dim txtBox As TextBox = sender
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                txtBox.SelectAll()
                If txtBox.Text.Trim = "" Then
                    txtBox.Text = ""
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    Exit Sub
                End If
                If txtBox.Text.Trim <> lastfindstring Then
                    ' The shared receive values are reset first, so an empty ReciveValue1
                    ' afterwards means the lookup found nothing.
                    InitReciveValue()
                    mFindGdsTextBoxKeydonw(txtBox.Text.Trim)
                    If ReciveValue1 = "" Then
                        ' 찾는 문자열이 없음
                        Exit Sub
                    End If
                End If

                ' FindRow starts at row 1 and searches the 품목코드 column. It ignores case, requires
                ' a full match and wraps around. Selecting the found row loads it into the inputs
                ' through AfterRowColChange.
                fGrid.Row = fGrid.FindRow(ReciveValue1, 1, fGrid.Cols("품목코드").Index, False, True, True)
                fGrid.TopRow = fGrid.Row
                fGrid.Focus()
                lastdrpos += 1
        End Select
    End Sub

    Private Sub txtFindKey_LostFocus(sender As Object, e As EventArgs) Handles txtFindKey.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub

    ''' <summary>
    ''' Emptying the search box returns the grid to the first data row and scrolls it to the top.
    ''' </summary>
    Private Sub txtFindKey_TextChanged(sender As Object, e As EventArgs) Handles txtFindKey.TextChanged
        If CType(sender, TextBox).Text = "" Then
            fGrid.Row = 1
            fGrid.TopRow = fGrid.Row
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Enter in the grid moves to the name box so the row just loaded can be edited.
    ''' </summary>
    Private Sub fGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles fGrid.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.Enter
                txt품명.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Reloads the last saved item as a template for a new one. The grid row is selected so its
    ''' values fill the inputs, and then lbl품목코드 is blanked so the next Save inserts rather than
    ''' updates.
    ''' </summary>
    Private Sub lblCopyInfo_Click(sender As Object, e As EventArgs) Handles lblCopyInfo.Click
        If txt직전작업코드.Text.Trim = "" Then
            Exit Sub
        End If
        Try
            ' Setting Row to -1 first forces a real row change, so AfterRowColChange still fires
            ' when the saved item's row was already selected.
            fGrid.Row = -1
            fGrid.Row = fGrid.FindRow(txt직전작업코드.Text.Trim, 1, fGrid.Cols("품목코드").Index, False, True, True)
            fGrid.TopRow = fGrid.Row
            ' The code is blanked after the row loads; doing it earlier would be overwritten by
            ' InputDataLoad.
            lbl품목코드.Text = ""
            txt품명.Focus()
            ' The caret goes to the end of the name, ready for the user to append a distinguishing
            ' suffix.
            txt품명.SelectionStart = txt품명.TextLength
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        GridDataReload()
    End Sub

    ''' <summary>
    ''' Renames the loaded item with a single-column update keyed on lbl품목코드. It bypasses the
    ''' insert-or-update choice that btnSave_Click makes. Both the code and the working name must
    ''' have been loaded from a grid row.
    ''' </summary>
    Private Sub lbl품명수정_Click(sender As Object, e As EventArgs) Handles lbl품명수정.Click
        If UserPermission.P_BASE_INFO_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        If lbl품목코드.Text.Trim = "" Then
            MessageBox.Show("선택된 품목이 없습니다.", "품목선택 오류", MessageBoxButtons.OK)
            Exit Sub
        End If
        If lbl품명Working.Text.Trim = "" Then
            MessageBox.Show("선택된 품목이 없습니다.", "품목선택 오류", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim strSQL As String = ""
        Dim strInput As String = ""
        Dim int업데이트결과 As Integer
        ' The prompt starts with the current name, so pressing OK without editing returns that
        ' name.
        strInput = InputBox("---- 주의 ----" & vbCrLf & vbCrLf & "( " & lbl품명Working.Text & " ) 품목의" & vbCrLf & vbCrLf & "품명을 수정하고 있습니다." & vbCrLf & vbCrLf & "수정할 품명으로 변경하세요.", "->> " & lbl품명Working.Text & " <<- 품명 수정중..", lbl품명Working.Text)
        ' A blank answer, which is also what Cancel gives, or an unchanged name exits without
        ' touching the database.
        If strInput.Trim = "" Or strInput.Trim = lbl품명Working.Text Then
            Exit Sub
        End If

        Try
            strSQL = strSQL & "-- 변수 선언 시작                                     " & vbCrLf
            strSQL = strSQL & "DECLARE @품명     NVARCHAR(50)                        " & vbCrLf
            strSQL = strSQL & "DECLARE @품목코드 NVARCHAR(50)                        " & vbCrLf
            strSQL = strSQL & "SET     @품명     = '" & strInput.Trim().Replace("'", "''") & "'           " & vbCrLf
            strSQL = strSQL & "SET     @품목코드 = '" & lbl품목코드.Text.Trim().Replace("'", "''") & "'   " & vbCrLf
            strSQL = strSQL & "UPDATE 품목코드                            " & vbCrLf
            strSQL = strSQL & "SET    품목코드.품명     = @품명           " & vbCrLf
            strSQL = strSQL & "WHERE  품목코드.품목코드 = @품목코드       " & vbCrLf


        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Try
            ' Unlike the add labels, this handler also reports -1, as a cancelled edit. A return
            ' of 1 is shown as an already-stored name, and 0 reloads the grid. The inputs are not
            ' cleared, so lbl품명Working still holds the old name until another row is selected.
            int업데이트결과 = modDatabase.RunQryInsert(strSQL)
            Select Case int업데이트결과
                Case -1
                    MessageBox.Show("오류에 의해 수정이 취소 되었습니다.", "수정 오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case 1
                    MessageBox.Show("이미 저장된 품명입니다.", "수정 오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case 0
                    GridDataReload()
                    MessageBox.Show("품명 수정 성공", "수정 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
