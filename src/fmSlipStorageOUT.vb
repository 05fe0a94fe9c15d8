''' <summary>
''' Browses and displays outbound slips for one day. The date picker drives ReloadDailyLIst, which
''' fills the day list through the table adapter and loads its first slip. Choosing a row splits
''' into ReloadSlipHeader, which fills the slip-code label and the site combo, and ReloadSlipDetail,
''' which queries the slip lines into fGrid. SlipInit resets the shared editing state before each
''' load. Auto-print and preview options persist as "1"/"0" registry strings. The two DayList fields
''' hold the enlarged-or-normal state of the day list, which btnExit and gbDayList_DoubleClick both
''' read.
''' </summary>
Public Class fmSlipStorageOUT
    ''' <summary>
    ''' True while gbDayList is stretched by gbDayList_DoubleClick; btnExit restores the normal
    ''' height before it will close the form.
    ''' </summary>
    Dim DayListHeightIsBig As Boolean = False
    ''' <summary>
    ''' The group box's normal height, captured at the end of Load and used by both restore paths.
    ''' </summary>
    Dim DayListHeight As Integer
    Public Sub MenuCalled(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnCloseOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseOption.Click
        pnlOption.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles the options panel. When the panel opens, focus goes to chkAutoPrint so the options
    ''' can be used from the keyboard.
    ''' </summary>
    Private Sub lblOption_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOption.DoubleClick
        If pnlOption.Visible = False Then
            pnlOption.Visible = True
            chkAutoPrint.Focus()
        Else
            pnlOption.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Writes "1" or "0" under SLIP_AUTOPRINTGDSOUT. Load treats only "1" as checked, so any other
    ''' stored value reads as off. Setting Checked in Load raises this handler when the state
    ''' changes, which writes back the value just read.
    ''' </summary>
    Private Sub chkAutoPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoPrint.CheckedChanged
        If chkAutoPrint.Checked = True Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTGDSOUT", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTGDSOUT", "0")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as auto-print, under SLIP_PRINTPREVIEWGDSOUT.
    ''' </summary>
    Private Sub chkPrintPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrintPreview.CheckedChanged
        If chkPrintPreview.Checked = True Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWGDSOUT", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWGDSOUT", "0")
        End If
    End Sub

    ''' <summary>
    ''' Maps function keys to the form's buttons.
    ''' </summary>
    Private Sub fmSlipBuyOrder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ActionBtn

        Select Case e.KeyCode
            Case Keys.F11 And e.Control
                lblOption_DoubleClick(sender, e)
            Case Keys.F3
                btnNew_Click(sender, e)
            Case Keys.F5
                ' F5 and F8 check Enabled first, so SlipInit's disabled Delete button also blocks
                ' the shortcut.
                If btnSave.Enabled = True Then
                    ActionBtn = True
                    btnSave_Click(sender, e)
                    ActionBtn = False
                End If
                Exit Sub
            Case Keys.F7
                Exit Sub
            Case Keys.F8
                If btnDelete.Enabled = True Then
                    ActionBtn = True
                    btnDelete_Click(sender, e)
                    ActionBtn = False
                End If
                Exit Sub
            ' Moves focus into the day list and runs its click handler, as if the user had clicked
            ' it.
            Case Keys.F11
                ActionBtn = False
                fGridDayList.Focus()
                fGridDayList_Click(sender, e)
            Case Keys.F12
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Shows the preview dialog modally, then blanks the fifteen shared SendValue fields. The
    ''' dialog must read them while it is open, and the blanking keeps them from reaching the next
    ''' print.
    ''' </summary>
    Private Sub PrtSlip()
        fmPrtPreviewSlipMech.ShowDialog()
        SendValue1 = ""
        SendValue2 = ""
        SendValue3 = ""
        SendValue4 = ""
        SendValue5 = ""
        SendValue6 = ""
        SendValue7 = ""
        SendValue8 = ""
        SendValue9 = ""
        SendValueA = ""
        SendValueB = ""
        SendValueC = ""
        SendValueD = ""
        SendValueE = ""
        SendValueF = ""
    End Sub

    Private Sub btnSlipPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Returns with a permission message unless add rights are granted. Otherwise clears the shared
    ''' formSend values, resets the slip and puts focus on the first site entry, which is the "미지정"
    ''' placeholder when ComboSetup found departments.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If UserPermission.P_SLIP_출고_ADD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        formSendName = ""
        formSendKey = ""
        Call SlipInit()
        cboSiteName.SelectedIndex = 0
        cboSiteName.Focus()
    End Sub

    ''' <summary>
    ''' Modify rights are checked here; without them a message is shown and nothing else happens.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If UserPermission.P_SLIP_출고_MOD = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If UserPermission.P_SLIP_출고_DEL = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Exit works in stages: it first closes an open options panel, then shrinks an enlarged day
    ''' list, and disposes the form only when neither applies. Up to three presses may therefore be
    ''' needed.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If pnlOption.Visible Then
            pnlOption.Visible = False
            Exit Sub
        End If
        If DayListHeightIsBig Then
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        Else
            Me.Dispose()
        End If
    End Sub

    Private Sub fGridDayList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGridDayList.Click
    End Sub

    ''' <summary>
    ''' Every date change, including those from the navigation buttons, refills the day list and
    ''' reloads its first slip.
    ''' </summary>
    Private Sub dtSlipDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtSlipDate.ValueChanged
        ReloadDailyLIst()
    End Sub

    ''' <summary>
    ''' AddMonths clamps to the month's last day, so the 31st of March moves back to the 28th or
    ''' 29th of February.
    ''' </summary>
    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(-1)
    End Sub

    Private Sub btnPrevDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(-1)
    End Sub

    Private Sub btnToDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToDay.Click
        ' Now carries a time of day, but the list query formats only the date, so the time has no
        ' effect.
        dtSlipDate.Value = Now
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextDay.Click
        dtSlipDate.Value = dtSlipDate.Value.AddDays(1)
    End Sub

    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        dtSlipDate.Value = dtSlipDate.Value.AddMonths(1)
    End Sub

    ''' <summary>
    ''' Clears the form, then loads the slip at the new row only when both the old and new ranges
    ''' are valid. A move between columns in the same row also triggers a reload. Failures are shown
    ''' to the user instead of only being printed.
    ''' </summary>
    Private Sub fGridDayList_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGridDayList.AfterRowColChange
        Try
            SlipInit()
            Dim ActionBtn
            If e.OldRange.IsValid = True AndAlso e.NewRange.IsValid = True Then
                Call ReloadSlipData(e.NewRange.r1)
                ActionBtn = True
            End If
        Catch ex As Exception
            MessageBox.Show("출고 전표 검색이 실패하였습니다." & vbNewLine & ex.Message, "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The status label follows lblSlipCode: SlipInit empties it, giving "new slip" in red on
    ''' white, and ReloadSlipHeader fills it, giving "existing slip" in yellow on gray.
    ''' </summary>
    Private Sub lblSlipCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSlipCode.TextChanged
        If lblSlipCode.Text = "" Then
            lblSlipStatus.Text = "새 전표 작성 중"
            lblSlipStatus.BackColor = Color.White
            lblSlipStatus.ForeColor = Color.Red
        Else
            lblSlipStatus.Text = "기존 전표 검색 중"
            lblSlipStatus.BackColor = Color.Gray
            lblSlipStatus.ForeColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Resets the detail grid and the controls to the new-slip state: Save on, Delete off, site
    ''' combo enabled. SelectedIndex = 0 throws on an empty combo, so ComboSetup must already have
    ''' filled it.
    ''' </summary>
    Private Sub SlipInit()
        Dim ActionBtn
        ActionBtn = False
        ' Keeps only the header row, then adds one blank row. ReloadSlipDetail writes into that
        ' last row and appends another, so n lines leave 1 + n + 1 rows, ending in a blank one.
        fGrid.Rows.Count = 1
        fGrid.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        fGrid.Rows.Add()
        lblSlipCode.Text = ""
        cboSiteName.SelectedIndex = 0
        btnSave.Enabled = True
        btnDelete.Enabled = False
        cboSiteName.Enabled = True
    End Sub
    Private Sub fmSlipBuyOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Both grids read the same detail-grid font keys and fall back to "굴림" at size 9.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9), Single))
        fGridDayList.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림"), CType(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", 9), Single))
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTGDSOUT", "0") = "1" Then
            chkAutoPrint.Checked = True
        Else
            chkAutoPrint.Checked = False
        End If
        If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWGDSOUT", "0") = "1" Then
            chkPrintPreview.Checked = True
        Else
            chkPrintPreview.Checked = False
        End If
        ' ClearBeforeFill makes each date replace the list instead of adding to it. The shared
        ' connection string must be set before the first Fill.
        Me.일출고리스트TableAdapter.ClearBeforeFill = True
        Me.일출고리스트TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        ' ComboSetup runs before the list load because SlipInit and ReloadSlipHeader both index or
        ' set the site combo.
        Call ComboSetup()
        Call ReloadDailyLIst()
        fGridDayList.BringToFront()
        DayListHeightIsBig = False
        ' Captured after everything has loaded, so the restore returns to the designed size.
        DayListHeight = gbDayList.Height
    End Sub

    ''' <summary>
    ''' Fills the day list for the chosen date in yyyy-MM-dd form. Row 0 is the header, so
    ''' Rows.Count &gt; 1 means at least one slip exists; that first slip is loaded, otherwise the
    ''' form is reset. Errors go only to debug output.
    ''' </summary>
    Private Sub ReloadDailyLIst()
        Try
            '-- 전 날짜의 리스트를 채운다. 
            '-- SELECT * from 일출고리스트('2012-06-11')과 같음
            일출고리스트TableAdapter.Fill(LightERPDataSet.일출고리스트, Format(dtSlipDate.Value, "yyyy-MM-dd").ToString)
            fGridDayList.AutoResize = True
            fGridDayList.AutoSizeCols()
            '-- 첫번째 전표를 선택해 준다.
            If fGridDayList.Rows.Count > 1 Then
                Call ReloadSlipData(1)
            Else
                Call SlipInit()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the form, then loads the header and the lines using the slip number in the row's
    ''' 출고전표번호 column. Exceptions here are only debug-printed, so the header can be shown while the
    ''' lines are missing.
    ''' </summary>
    Private Sub ReloadSlipData(ByVal RowNum As Integer)
        Call SlipInit()
        Try
            Call ReloadSlipHeader(RowNum)
            Call ReloadSlipDetail(fGridDayList.Item(RowNum, "출고전표번호"))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub ReloadSlipHeader(ByVal RowNum As Integer)
        Try
            ' DBNull becomes an empty string in both cells. The empty Catch leaves the current
            ' values in place when a read fails.
            lblSlipCode.Text = IIf(IsDBNull(fGridDayList.Item(RowNum, "출고전표번호")), "", fGridDayList.Item(RowNum, "출고전표번호"))
            cboSiteName.SelectedValue = IIf(IsDBNull(fGridDayList.Item(RowNum, "부서ID")), "", fGridDayList.Item(RowNum, "부서ID"))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a query that joins the slip lines to the item table with LEFT OUTER, so a line with
    ''' an unknown item code still appears with an empty name. Single quotes in the slip number are
    ''' doubled to keep it inside the literal: A'1 becomes 'A''1'. Rows come back in subkey order.
    ''' </summary>
    Private Sub ReloadSlipDetail(ByVal SlipNo As String)
        Dim sQry As String
        sQry = "SELECT                                                                 " & vbNewLine
        sQry = sQry & "    출고서브.subkey                                           " & vbNewLine
        sQry = sQry & "  , 출고서브.[Serial No] AS SlipNo                            " & vbNewLine
        sQry = sQry & "  , 출고서브.품목코드                                         " & vbNewLine
        sQry = sQry & "  , 품목.품명                                                 " & vbNewLine
        sQry = sQry & "  , 출고서브.출고량                                           " & vbNewLine
        sQry = sQry & "  , 출고서브.비고                                             " & vbNewLine
        sQry = sQry & "  , 출고서브.특이사항                                         " & vbNewLine
        sQry = sQry & "                                                              " & vbNewLine
        sQry = sQry & "FROM                                                          " & vbNewLine
        sQry = sQry & "  [출고-sub] AS 출고서브 LEFT OUTER JOIN 품목코드 AS 품목     " & vbNewLine
        sQry = sQry & "  ON 출고서브.품목코드= 품목.품목코드                         " & vbNewLine
        sQry = sQry & "  WHERE                                                       " & vbNewLine
        sQry = sQry & "    출고서브.[Serial No] = '" & Replace(SlipNo, "'", "''") & "'                   " & vbNewLine
        sQry = sQry & "Order by                                                      " & vbNewLine
        sQry = sQry & "  출고서브.subkey                                             " & vbNewLine

        Debug.Print(sQry.ToString)
        Try
            ' RunQrySelect reports a status and opens the shared OleRdr; each branch closes the
            ' reader itself.
            Select Case RunQrySelect(sQry, OleRdr)
                Case QRY_RESULT.NODATA
                    OleRdr.Close()
                Case QRY_RESULT.EXISTDATA
                    While OleRdr.Read
                        ' Each record fills the trailing blank row left by SlipInit, and Rows.Add
                        ' then appends the next blank one.
                        fGrid.Item(fGrid.Rows.Count - 1, "subkey") = OleRdr.Item("subkey")
                        fGrid.Item(fGrid.Rows.Count - 1, "SlipNo") = OleRdr.Item("SlipNo")
                        fGrid.Item(fGrid.Rows.Count - 1, "품목코드") = OleRdr.Item("품목코드")
                        fGrid.Item(fGrid.Rows.Count - 1, "품명") = OleRdr.Item("품명")
                        fGrid.Item(fGrid.Rows.Count - 1, "출고량") = OleRdr.Item("출고량")
                        fGrid.Item(fGrid.Rows.Count - 1, "비고") = OleRdr.Item("비고")
                        fGrid.Item(fGrid.Rows.Count - 1, "특이사항") = OleRdr.Item("특이사항")
                        fGrid.Rows.Add()
                    End While
                    GridNumbering(fGrid)
                    OleRdr.Close()
                Case QRY_RESULT.SERVER_CONNECT_ERR
                    OleRdr.Close()
                    MessageBox.Show("출고 전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("출고 전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("출고 전표 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads departments into the site combo. The "-1"/"미지정" placeholder is added first, and only
    ''' when rows exist; on NODATA or a connection error the combo stays empty.
    ''' </summary>
    Private Sub ComboSetup()
        Dim AL As New ArrayList
        Dim sQry As String

        '-- 출고하려는 현장, 본사, 협력사
        sQry = "SELECT                             " & vbNewLine
        sQry = sQry & "     [부서id] AS 부서코드 " & vbNewLine
        sQry = sQry & "    ,[부서명]             " & vbNewLine
        sQry = sQry & "FROM                      " & vbNewLine
        sQry = sQry & "     [부서id]             " & vbNewLine
        sQry = sQry & "ORDER BY                  " & vbNewLine
        sQry = sQry & "     [부서id].[부서id]    " & vbNewLine
        Debug.Print(sQry.ToString)

        Try
            Select Case RunQrySelect(sQry, OleRdr)
                Case QRY_RESULT.NODATA
                    OleRdr.Close()
                Case QRY_RESULT.EXISTDATA
                    AL.Add(New ClsComboDataSource("-1", "미지정"))
                    While OleRdr.Read
                        AL.Add(New ClsComboDataSource(OleRdr.Item("부서코드"), OleRdr.Item("부서명")))
                    End While
                    OleRdr.Close()
                    cboSiteName.DisplayMember = "CboDisplay"
                    cboSiteName.ValueMember = "CboValue"
                    cboSiteName.DataSource = AL
                    ' The handler is attached after DataSource is set, so the selection made by
                    ' binding does not update lblDeptCode. Load calls this method once, so the
                    ' handler is added once.
                    AddHandler cboSiteName.SelectedValueChanged, AddressOf cboSiteName_SelectedValueChanged
                Case QRY_RESULT.SERVER_CONNECT_ERR
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select
        Catch ex As Exception
            MessageBox.Show("부서 목록을 불러오지 못했습니다." & vbNewLine & ex.Message, "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors the selected department code into lblDeptCode, for example "-1" for the placeholder.
    ''' </summary>
    Private Sub cboSiteName_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        lblDeptCode.Text = cboSiteName.SelectedValue.ToString
    End Sub

    Private Sub btnSlipPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlipPrint.Click
        If UserPermission.P_REPORTPRINT = False Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Toggles the day list between 70% of the form's height and its saved height; a 600-pixel form
    ''' gives 420.
    ''' </summary>
    Private Sub gbDayList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbDayList.DoubleClick
        If DayListHeightIsBig = False Then
            gbDayList.Height = CInt(Me.Height * 0.7)
            DayListHeightIsBig = True
        Else
            gbDayList.Height = DayListHeight
            DayListHeightIsBig = False
        End If
    End Sub
    ''' <summary>
    ''' Switches the grid's input mode to Hangul on entering a cell, so Korean text is the default;
    ''' it is reassigned only when it differs.
    ''' </summary>
    Private Sub fGrid_EnterCell(ByVal sender As Object, ByVal e As System.EventArgs) Handles fGrid.EnterCell
        If fGrid.ImeMode <> System.Windows.Forms.ImeMode.Hangul Then
            fGrid.ImeMode = System.Windows.Forms.ImeMode.Hangul
        End If
    End Sub

End Class
