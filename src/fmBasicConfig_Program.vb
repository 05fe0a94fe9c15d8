''' <summary>
''' Edits program settings kept as registry values under SOFTWARE and REGKEY_APPNAME: paper types,
''' print options, memo lines, slip print margins and the fonts of two grids. On load it fills two
''' preview grids with sample text and both font lists with the installed font families, then
''' LoadRegValue reads each setting with a fallback default. Save writes every setting back through
''' SaveRegValue, shows a message saying changes apply from the next login, and closes the form.
''' Changing a font name or size redraws the matching preview grid at once, so the user sees the
''' font before saving.
''' </summary>
Public Class fmBasicConfig_Program

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closing goes through Dispose, and btnSave_Click calls this handler so both buttons close
        ' the form the same way.
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Settings are written before the confirmation appears, so they are stored however the
        ' message box is dismissed.
        Call SaveRegValue()

        MessageBox.Show("저장되었습니다.변경된 값은 다음 로그인부터 적용됩니다.", "저장완료", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Call btnCancel_Click(sender, e)
    End Sub

    Private Sub fmBasicConfig_Program_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim nLoopCnt As Integer

        ' Row 0 is skipped. Columns 1 and 2 get Korean and Latin sample text so the chosen font
        ' can be judged for both scripts.
        For nLoopCnt = 1 To fGridFontTest.Rows.Count - 1
            fGridFontTest.Item(nLoopCnt, 1) = "123 테스트..."
            fGridFontTest.Item(nLoopCnt, 2) = "456 ABCDEF..."
        Next nLoopCnt

        For nLoopCnt = 1 To fGridFontTest2.Rows.Count - 1
            fGridFontTest2.Item(nLoopCnt, 1) = "123 테스트..."
            fGridFontTest2.Item(nLoopCnt, 2) = "456 ABCDEF..."
        Next nLoopCnt

        ' Index nLoopCnt - 1 maps 1..Length to 0..Length-1, so every font family is added. The
        ' lists must be filled before LoadRegValue so a saved font name can be selected.
        For nLoopCnt = 1 To FontFamily.Families.Length
            Me.cboFontNameSlipGrid.Items.Add(FontFamily.Families(nLoopCnt - 1).Name.ToString)
        Next nLoopCnt

        For nLoopCnt = 1 To FontFamily.Families.Length
            Me.cboFontNameReportGrid.Items.Add(FontFamily.Families(nLoopCnt - 1).Name.ToString)
        Next nLoopCnt

        ' This call must come last, because setting the font names and sizes fires the change
        ' handlers that apply the fonts to the preview grids.
        Call LoadRegValue()
    End Sub

    Private Sub LoadRegValue()
        ' The stored text becomes a list index via CInt. The default "0" selects the first entry,
        ' and a stored value outside the list's range fails here.
        Me.cbBoxSlipPaperType.SelectedIndex = CInt(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PAPER_TYPE", "0"))
        Me.cbBoxTaxPaperType.SelectedIndex = CInt(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "TAX_PAPER_TYPE", "0"))
        Me.cbBoxReportPaperType.SelectedIndex = CInt(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_PAPER_TYPE", "0"))

        ' CBool parses the "True"/"False" text that SaveRegValue writes with CStr.
        Me.chkPrintSelect.Checked = CBool(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_SELECT", "False"))
        Me.chkNotSlipPrintMisuMiji.Checked = CBool(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_MISUMIJI", "False"))
        Me.chkNotSlipPrintTax.Checked = CBool(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_TAX", "False"))

        Me.chkBarcodePrintMech.Checked = CBool(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_BARCODE_MECH", "False"))
        Me.chk2DBarcodePrintMech.Checked = CBool(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_QR2DBARCODE_MECH", "False"))

        Me.txtMemo1.Text = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_MEMO1", "")
        Me.txtMemo2.Text = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_MEMO2", "")

        Me.txtMemo4.Text = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_ORD_MEMO1", "")
        Me.txtMemo5.Text = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_ORD_MEMO2", "")

        Me.numMarginLeft.Value = CDec(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTMECHMARGIN_LEFT", CStr(0)))
        ' numMarginRight is read from the SLIP_PRINTMECHMARGIN_TOP key, the same pairing
        ' SaveRegValue uses, so the value round-trips.
        Me.numMarginRight.Value = CDec(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTMECHMARGIN_TOP", CStr(0)))

        Me.cboFontNameSlipGrid.SelectedItem = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", "굴림")
        ' The stored text is converted with CDec. A value outside the control's Minimum and
        ' Maximum raises an error when assigned.
        Me.udFontSizeSlipGrid.Value = CDec(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", CStr(9)))

        Me.cboFontNameReportGrid.SelectedItem = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림")
        Me.udFontSizeReportGrid.Value = CDec(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(9)))

        ' This is the only checkbox whose default is True when no value is stored.
        Me.chkFindGdsHideDanjong.Checked = CBool(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "FIND_GDS_HIDE_DANJONG", "True"))


    End Sub

    Private Sub SaveRegValue()
        ' Every value is written as text: booleans as "True"/"False", indices and numbers as
        ' digits, matching the conversions in LoadRegValue.
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_SELECT", CStr(Me.chkPrintSelect.Checked))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PAPER_TYPE", CStr(Me.cbBoxSlipPaperType.SelectedIndex))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "TAX_PAPER_TYPE", CStr(Me.cbBoxTaxPaperType.SelectedIndex))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_PAPER_TYPE", CStr(Me.cbBoxReportPaperType.SelectedIndex))

        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_MISUMIJI", CStr(Me.chkNotSlipPrintMisuMiji.Checked))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_TAX", CStr(Me.chkNotSlipPrintTax.Checked))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_BARCODE_MECH", CStr(Me.chkBarcodePrintMech.Checked))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_QR2DBARCODE_MECH", CStr(Me.chk2DBarcodePrintMech.Checked))

        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_MEMO1", Me.txtMemo1.Text.ToString)
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_MEMO2", Me.txtMemo2.Text.ToString)

        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_ORD_MEMO1", Me.txtMemo4.Text.ToString)
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_ORD_MEMO2", Me.txtMemo5.Text.ToString)

        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTMECHMARGIN_LEFT", CStr(Me.numMarginLeft.Value))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTMECHMARGIN_TOP", CStr(Me.numMarginRight.Value))

        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTNAME", CStr(Me.cboFontNameSlipGrid.SelectedItem))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_DETAIL_GRID_FONTSIZE", CStr(Me.udFontSizeSlipGrid.Value))

        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", CStr(Me.cboFontNameReportGrid.SelectedItem))
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(Me.udFontSizeReportGrid.Value))

        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "FIND_GDS_HIDE_DANJONG", CStr(Me.chkFindGdsHideDanjong.Checked))
    End Sub


    Private Sub txtMemo1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMemo5.KeyPress, txtMemo4.KeyPress, txtMemo2.KeyPress, txtMemo1.KeyPress
        ' Enter moves focus as Tab would. Setting Handled keeps the key from reaching the text
        ' box.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            ' The arguments move forward through tab stops, including nested controls, and wrap
            ' from the last control to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub cboFontName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontNameSlipGrid.SelectedIndexChanged
        Try
            ' The font is rebuilt from both the name list and the size box, so either change
            ' yields the same font. Failures are ignored, such as SelectedItem being Nothing
            ' before a font is chosen, when ToString throws.
            Me.fGridFontTest.Font = New Font(Me.cboFontNameSlipGrid.SelectedItem.ToString, Convert.ToSingle(Me.udFontSizeSlipGrid.Value))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub udFontSize_ValueChanged(sender As Object, e As EventArgs) Handles udFontSizeSlipGrid.ValueChanged
        Try
            ' This does the same rebuild as the name handler, triggered by a size change.
            Me.fGridFontTest.Font = New Font(Me.cboFontNameSlipGrid.SelectedItem.ToString, Convert.ToSingle(Me.udFontSizeSlipGrid.Value))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboFontNameReportGrid_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFontNameReportGrid.SelectedIndexChanged
        Try
            ' This mirrors the slip grid handler for the report grid preview.
            Me.fGridFontTest2.Font = New Font(Me.cboFontNameReportGrid.SelectedItem.ToString, Convert.ToSingle(Me.udFontSizeReportGrid.Value))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub udFontSizeReportGrid_ValueChanged(sender As Object, e As EventArgs) Handles udFontSizeReportGrid.ValueChanged
        Try
            Me.fGridFontTest2.Font = New Font(Me.cboFontNameReportGrid.SelectedItem.ToString, Convert.ToSingle(Me.udFontSizeReportGrid.Value))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lbl전표그리드기본값_Click(sender As Object, e As EventArgs) Handles lbl전표그리드기본값.Click
        ' The label resets the font to "굴림" at size 10, while LoadRegValue falls back to size 9.
        ' The change handlers redraw the preview, and nothing is stored until Save.
        Me.cboFontNameSlipGrid.SelectedItem = "굴림"
        Me.udFontSizeSlipGrid.Value = 10
    End Sub

    Private Sub lbl보고서그리드기본값_Click(sender As Object, e As EventArgs) Handles lbl보고서그리드기본값.Click
        ' This is the same reset as the slip grid label, applied to the report grid controls.
        Me.cboFontNameReportGrid.SelectedItem = "굴림"
        Me.udFontSizeReportGrid.Value = 10
    End Sub
End Class
