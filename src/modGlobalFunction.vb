' A grab bag of shared helpers that the program's forms call directly. They cover regex counting,
' version text, launching files, saving C1FlexGrid contents to Excel, reading and writing settings
' under HKEY_CURRENT_USER, focus colouring, row numbering, subtotals and named cell styles.
' Several routines reset or fill program-wide values: the ReciveValue/SendValue slots, the CM*
' company fields and the UserPermission flags. Reg_Get_Value calls Reg_Set_Value to write a
' default when a value is absent, and initRegInfo uses that to seed every known setting.
' GridStyleEnable registers styles whose names match the GridStyleNames members, so
' GridStyleSetName can turn an enum value into a style key.
Imports System.Text.RegularExpressions
Imports C1.Win.C1FlexGrid
Module modGlobalFunction
    ''' <summary>
    ''' The pattern is treated as a regular expression, not literal text, so "." counts every
    ''' character. A null input or a malformed pattern throws, and the catch returns 0.
    ''' </summary>
    Function InStringCount(ByVal str As String, ByVal pattern As String) As Integer
        Dim rtn As Integer = 0
        Try
            rtn = System.Text.RegularExpressions.Regex.Matches(str, pattern).Count
            Debug.Print(rtn)
        Catch ex As Exception
            GoTo ERROR1
        End Try
ERROR1:
        Return rtn
    End Function
    Function GetProgramName() As String
        Dim rtn As String = ""
        Try
            ' Any failure reading the assembly info is swallowed, and the caller gets an empty
            ' string.
            rtn = My.Application.Info.ProductName
        Catch ex As Exception
        End Try
        Return rtn
    End Function
    Public Function GetProgramVersion() As String
        Dim rtn As String = ""
        Try
            rtn = " Ver " + CStr(My.Application.Info.Version.Major) + "." + CStr(My.Application.Info.Version.Minor) _
                + "." + CStr(My.Application.Info.Version.Build) + "." + CStr(My.Application.Info.Version.Revision)
        Catch ex As Exception
        End Try
        Return rtn
    End Function
    Public Sub ExecuteFileName(fnm As String)
        Dim procRunEx As New Process
        Try
            procRunEx.StartInfo.FileName = fnm
            ' UseShellExecute lets Windows open a document with its associated application rather
            ' than requiring an executable path.
            procRunEx.StartInfo.UseShellExecute = True
            procRunEx.Start()
        Catch ex As Exception
            MessageBox.Show("외부 파일을 실행하는중 오류가 발생했습니다", "외부 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the save succeeded and the user then chose to open the file. A save
    ''' the user declines to open, a cancelled dialog or an empty grid all return False.
    ''' </summary>
    Public Function SaveXls(ByRef fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal SaveFileName As String) As Boolean
        Dim rtn As Boolean = False
        Dim dlg As New SaveFileDialog

        Try
            ' A count of 1 or less means at most the header row exists, so there is nothing worth
            ' exporting.
            If fg.Rows.Count <= 1 Then
                MessageBox.Show("저장할 자료가 없습니다.", "내용부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
                GoTo ERROR1
            End If

            With dlg
                .Filter = "엑셀파일 (*.xls)|*.xls"
                .RestoreDirectory = True
                ' An empty name falls back to the default file name "문서", so the dialog never
                ' opens with a blank name.
                If SaveFileName.ToString = "" Then
                    .FileName = "문서"
                Else
                    .FileName = SaveFileName.ToString
                End If
            End With
        Catch ex As Exception
        End Try

        If dlg.ShowDialog() = DialogResult.OK Then
            Try
                ' VisibleOnly leaves hidden rows and columns out of the workbook, while the fixed
                ' header cells and merged ranges are kept.
                fg.SaveExcel(dlg.FileName, FileFlags.IncludeFixedCells + FileFlags.IncludeMergedRanges + FileFlags.VisibleOnly)
                If MessageBox.Show("파일 생성 위치는 " & vbCrLf _
                                                    & vbCrLf _
                                                    & dlg.FileName & " 입니다." & vbCrLf _
                                                    & vbCrLf _
                                                    & "저장된 파일을 지금 열어보시겠습니까?", "저장 성공", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    rtn = True
                    ExecuteFileName(dlg.FileName)
                End If
            Catch ex As Exception
                ' Saving usually throws when the target workbook is still open in another program,
                ' which is what this message asks the user to check.
                MessageBox.Show("파일을 생성하지 못했습니다." & vbCrLf _
                                 & vbCrLf _
                                 & "혹시 같은 이름의 파일을 열어서 작업중인지 확인하세요.", "오류", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
ERROR1:
        Return rtn
    End Function
    ''' <summary>
    ''' Reads HKCU\rKey1\rKey2\sVal and returns it as a string. If the subkey is missing, the call
    ''' on the Nothing key throws and the catch returns dVal without writing anything.
    ''' </summary>
    Function Reg_Get_Value(rKey1 As String, rKey2 As String, sVal As String, dVal As String) As String
        Dim rtn As String
        Try
            Using rk1 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(rKey1)
                Using rk2 As Microsoft.Win32.RegistryKey = rk1.OpenSubKey(rKey2)
                    rtn = rk2.GetValue(sVal)
                End Using
            End Using
            ' The key exists but has no such value, so dVal is written first; later calls then
            ' find it stored.
            If IsNothing(rtn) = True Then
                Reg_Set_Value(rKey1, rKey2, sVal, dVal)
                rtn = Microsoft.Win32.Registry.CurrentUser.GetValue(rKey1 + "\" + rKey2 + "\" + sVal, dVal)
            End If
        Catch ex As Exception
            rtn = dVal
        End Try
        Return rtn
    End Function
    ''' <summary>
    ''' CreateSubKey opens the key when it already exists and creates it otherwise, so this both
    ''' adds and overwrites values.
    ''' </summary>
    Sub Reg_Set_Value(rKey1 As String, rKey2 As String, sVal As String, dVal As String)
        Dim rk_ As Microsoft.Win32.RegistryKey
        Try
            Using rk1 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(rKey1)
                ' The child key handle stays usable after the parent key is disposed, which is why
                ' it is written in a separate Using block.
                rk_ = rk1.CreateSubKey(rKey2)
            End Using
            Using rk_
                rk_.SetValue(sVal, dVal)
                rk_.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "레지스트리 오류 / 사용함수:Reg_Set_Value")
        End Try
    End Sub
    ''' <summary>
    ''' The sender is late-bound, so one handler can serve any control with a BackColor. Only text
    ''' boxes also get their text selected on entry.
    ''' </summary>
    Sub txtBoxGotFocusColor(sender As Object, e As System.EventArgs)
        sender.BackColor = System.Drawing.SystemColors.ActiveCaption
        If TypeOf sender Is TextBox Then
            sender.SelectAll()
        End If
    End Sub
    Sub txtBoxLostFocusColor(sender As Object, e As System.EventArgs)
        sender.BackColor = System.Drawing.SystemColors.Window
    End Sub
    Public Sub GridNumbering(ByRef fg As C1.Win.C1FlexGrid.C1FlexGrid)
        Dim x As Integer
        If fg.Rows.Count < 2 Then
            Exit Sub
        End If
        ' Row 0 is the header, so data row x gets the number x in the fixed first column, e.g.
        ' five rows give 1..4.
        For x = 1 To fg.Rows.Count - 1
            Try
                fg.SetData(x, 0, x)
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Numbering restarts at 1 from StartRowNumber. For example, a start of 3 writes 1, 2, 3 into
    ''' rows 3, 4, 5, and rows above it are left untouched.
    ''' </summary>
    Public Sub GridNumbering2(ByRef fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal StartRowNumber As Integer)
        Dim x As Integer
        Dim y As Integer = 1
        '1씩 증가
        If fg.Rows.Count < 2 Then
            Exit Sub
        End If
        Try
            For x = StartRowNumber To fg.Rows.Count - 1
                Try
                    fg.SetData(x, 0, y)
                    y = y + 1
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Empties every ReciveValue slot so a value from an earlier exchange is not read as a new one.
    ''' </summary>
    Sub InitReciveValue()
        ReciveValue1 = ""
        ReciveValue2 = ""
        ReciveValue3 = ""
        ReciveValue4 = ""
        ReciveValue5 = ""
        ReciveValue6 = ""
        ReciveValue7 = ""
        ReciveValue8 = ""
        ReciveValue9 = ""
        ReciveValueA = ""
        ReciveValueB = ""
        ReciveValueC = ""
        ReciveValueD = ""
        ReciveValueE = ""
        ReciveValueF = ""
        ReciveValueG = ""
        ReciveValueH = ""
        ReciveValueI = ""
        ReciveValueJ = ""
        ReciveValueK = ""
        ReciveValueL = ""
        ReciveValueM = ""
        ReciveValueN = ""
    End Sub
    ''' <summary>
    ''' Same reset for the SendValue slots.
    ''' </summary>
    Sub InitSendValue()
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
    ''' <summary>
    ''' Accepts a ten-digit number, with dashes ignored, whose weighted digit sum ends in 0. Any
    ''' other length, or any non-digit character, returns False.
    ''' </summary>
    Function ChkCompanyNumber(ByVal tVal1 As String) As Boolean
        Dim rtn As Boolean = False
        Dim tmp01 As String
        tmp01 = Replace(tVal1, "-", "")
        If Len(tmp01.ToString) <> 10 Then
            GoTo ERROR1
        End If
        Dim sno As String = tmp01
        Dim sno1 As String = Mid(sno, 1, 1)
        Dim sno2 As String = Mid(sno, 2, 1)
        Dim sno3 As String = Mid(sno, 3, 1)
        Dim sno4 As String = Mid(sno, 4, 1)
        Dim sno5 As String = Mid(sno, 5, 1)
        Dim sno6 As String = Mid(sno, 6, 1)
        Dim sno7 As String = Mid(sno, 7, 1)
        Dim sno8 As String = Mid(sno, 8, 1)
        Dim sno9 As String = Mid(sno, 9, 1)
        Dim sno10 As String = Mid(sno, 10, 1)
        If IsNumeric(sno1.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno2.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno3.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno4.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno5.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno6.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno7.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno8.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno9.ToString) = False Then
            GoTo ERROR1
        End If
        If IsNumeric(sno10.ToString) = False Then
            GoTo ERROR1
        End If
        Try
            ' Digits 1 to 8 use weights 1,3,7,1,3,7,1,3 and keep only the last digit of each
            ' product. Dropping the tens does not change the final sum modulo 10.
            Dim a1 As Integer = CInt(Right(sno1 * 1, 1))
            Dim a2 As Integer = CInt(Right(sno2 * 3, 1))
            Dim a3 As Integer = CInt(Right(sno3 * 7, 1))
            Dim a4 As Integer = CInt(Right(sno4 * 1, 1))
            Dim a5 As Integer = CInt(Right(sno5 * 3, 1))
            Dim a6 As Integer = CInt(Right(sno6 * 7, 1))
            Dim a7 As Integer = CInt(Right(sno7 * 1, 1))
            Dim a8 As Integer = CInt(Right(sno8 * 3, 1))
            ' The ninth digit is weighted by 5, and both digits of a two-digit product are added.
            ' For 9 this gives 45, which contributes 4+5=9.
            Dim a9 As Integer = CInt(sno9 * 5)
            Dim a10 As Integer
            If a9 >= 10 Then
                a10 = a1 _
                            + a2 + a3 + a4 + a5 + a6 + a7 + a8 _
                            + Left(a9, 1) + Right(a9, 1) _
                            + sno10
            Else
                ' Worked example: 123-45-67891 gives 1+6+1+4+5+2+7+4+9 = 39, plus the last digit 1
                ' = 40. 40 Mod 10 = 0, so it is valid.
                a10 = a1 _
                            + a2 + a3 + a4 + a5 + a6 + a7 + a8 _
                            + a9 _
                            + sno10
            End If
            Debug.Print((a10 Mod 10).ToString)
            If a10 Mod 10 = 0 Then
                rtn = True
            Else
                rtn = False
            End If
        Catch ex As Exception
        End Try
ERROR1:
        Return rtn
    End Function
    Public Sub LoadCompanyInfo()
        Dim tmpstr As String = ""
        Dim retval As Integer
        tmpstr = tmpstr + "SELECT CMNAME                " + vbCrLf
        tmpstr = tmpstr + "      ,CMNUM                 " + vbCrLf
        tmpstr = tmpstr + "      ,CMOWNER               " + vbCrLf
        tmpstr = tmpstr + "      ,CMADDR                " + vbCrLf
        tmpstr = tmpstr + "      ,CMCONDITIONS          " + vbCrLf
        tmpstr = tmpstr + "      ,CMTYPE                " + vbCrLf
        tmpstr = tmpstr + "      ,CMTEL                 " + vbCrLf
        tmpstr = tmpstr + "      ,CMFAX                 " + vbCrLf
        tmpstr = tmpstr + "      ,CMEMAIL               " + vbCrLf
        tmpstr = tmpstr + "      ,CMBANK                " + vbCrLf
        tmpstr = tmpstr + "      ,CMREGKEY              " + vbCrLf
        tmpstr = tmpstr + "      ,CMREGSTATUS           " + vbCrLf
        tmpstr = tmpstr + "      ,CMREGDATE             " + vbCrLf
        tmpstr = tmpstr + "  FROM                       " + vbCrLf
        tmpstr = tmpstr + "       TBL_COMPANY_INFO      " + vbCrLf
        Try
            ' RunQrySelect fills OleRdr and returns the row count, or -1 on error. The Select
            ' below branches on that count.
            retval = RunQrySelect(tmpstr, OleRdr)
            Select Case retval
                Case 0 'RecordCount Of 0
                    OleRdr.Close()
                    MessageBox.Show("프로그램 등록을 하지 않았습니다." & vbCrLf _
                                 & vbCrLf _
                                 & "등록 위치 : 도움말 -> 프로그램 인증 설정", "프로그램 등록정보 확인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Exactly one row is expected. Its columns are copied into the program-wide CM*
                ' fields, and the reader is closed afterwards.
                Case 1 'RecordCount Of 1 
                    OleRdr.Read()
                    CMNAME = OleRdr("CMNAME").ToString
                    CMNUM = OleRdr("CMNUM").ToString
                    CMOWNER = OleRdr("CMOWNER").ToString
                    CMADDR = OleRdr("CMADDR").ToString
                    CMCONDITIONS = OleRdr("CMCONDITIONS").ToString
                    CMTYPE = OleRdr("CMTYPE").ToString
                    CMTEL = OleRdr("CMTEL").ToString
                    CMFAX = OleRdr("CMFAX").ToString
                    CMEMAIL = OleRdr("CMEMAIL").ToString
                    CMBANK = OleRdr("CMBANK").ToString
                    CMREGKEY = OleRdr("CMREGKEY").ToString
                    CMREGSTATUS = OleRdr("CMREGSTATUS").ToString
                    CMREGDATE = OleRdr("CMREGDATE").ToString
                    OleRdr.Close()
                Case -1 '에러발생
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Counts above 1 also land here, which leaves the CM* fields unchanged.
                Case Else
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Each call writes the listed default only when the setting is missing, so user-changed values
    ''' survive. The returned values are discarded, and the calls are independent of each other's
    ''' order.
    ''' </summary>
    Public Sub initRegInfo()
        Dim tmpReg As Object
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASEPATH", "NONE")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "VIEW_TOOLBAR", "FALSE")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOAUTOVIEW_UPDATE_HISTORY", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_MISUMIJI", "FALSE")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOT_SLIP_PRINT_TAX", "FALSE")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_SELECT", "FALSE")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_PAPER_TYPE", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMECH", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINTMEIP", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_AUTOPRINT_PRODUCTIONREQUEST", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_MEMO1", "")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_MEMO2", "")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_MEMO3", "")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_MECH_UNIT_PRICE_TAX", "FALSE")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_NORRAVIA_UNIT_PRICE_TAX", "FALSE")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PAPER_TYPE", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEWMECH", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "SLIP_PRINTPREVIEW_PRODUCTIONREQUEST", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "STARTUP_CLIENTLISTTYPE", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "STARTUP_CLIENTLISTVIEW", "1")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "TAX_PAPER_TYPE", "0")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "LAST_USERID_KEEP", "False")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "LAST_USERID", "")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_BARCODE_MECH", "False")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "PRINT_QR2DBARCODE_MECH", "False")
        tmpReg = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "FIND_GDS_HIDE_DANJONG", "True")
    End Sub
    ''' <summary>
    ''' Every flag starts False, so any permission not granted afterwards stays denied.
    ''' </summary>
    Public Sub InitUserPermission()
        UserPermission.P_ADMIN = False
        UserPermission.P_SLIP_매출_VIEW = False
        UserPermission.P_SLIP_매출_ADD = False
        UserPermission.P_SLIP_매출_MOD = False
        UserPermission.P_SLIP_매출_DEL = False
        UserPermission.P_SLIP_매입_VIEW = False
        UserPermission.P_SLIP_매입_ADD = False
        UserPermission.P_SLIP_매입_MOD = False
        UserPermission.P_SLIP_매입_DEL = False
        UserPermission.P_SLIP_구매발주_VIEW = False
        UserPermission.P_SLIP_구매발주_ADD = False
        UserPermission.P_SLIP_구매발주_MOD = False
        UserPermission.P_SLIP_구매발주_DEL = False
        UserPermission.P_SLIP_생산의뢰_VIEW = False
        UserPermission.P_SLIP_생산의뢰_ADD = False
        UserPermission.P_SLIP_생산의뢰_MOD = False
        UserPermission.P_SLIP_생산의뢰_DEL = False
        UserPermission.P_SLIP_생산완료_VIEW = False
        UserPermission.P_SLIP_생산완료_ADD = False
        UserPermission.P_SLIP_생산완료_MOD = False
        UserPermission.P_SLIP_생산완료_DEL = False
        UserPermission.P_SLIP_반품_VIEW = False
        UserPermission.P_SLIP_반품_ADD = False
        UserPermission.P_SLIP_반품_MOD = False
        UserPermission.P_SLIP_반품_DEL = False
        UserPermission.P_SLIP_출고_VIEW = False
        UserPermission.P_SLIP_출고_ADD = False
        UserPermission.P_SLIP_출고_MOD = False
        UserPermission.P_SLIP_출고_DEL = False
        UserPermission.P_SLIP_입금_VIEW = False
        UserPermission.P_SLIP_입금_ADD = False
        UserPermission.P_SLIP_입금_MOD = False
        UserPermission.P_SLIP_입금_DEL = False
        UserPermission.P_SLIP_출금_VIEW = False
        UserPermission.P_SLIP_출금_ADD = False
        UserPermission.P_SLIP_출금_MOD = False
        UserPermission.P_SLIP_출금_DEL = False
        UserPermission.P_BASE_INFO_VIEW = False
        UserPermission.P_BASE_INFO_ADD = False
        UserPermission.P_REPORTVIEW = False
        UserPermission.P_REPORTPRINT = False
        UserPermission.P_IMPORT = False
        UserPermission.P_EXPORT = False

    End Sub
    ''' <summary>
    ''' The existing subtotal rows are cleared first, so repeated calls replace the total instead of
    ''' stacking new ones.
    ''' </summary>
    Public Sub TotalUpdate(ByRef _grd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal totalcolindex As Integer, ByVal titlecolindex As Integer)
        If _grd.Rows.Count <= 1 Then Exit Sub

        _grd.SubtotalPosition = C1.Win.C1FlexGrid.SubtotalPositionEnum.BelowData
        _grd.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Clear)
        _grd.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Sum, 0, 0, totalcolindex, "합계")
        ' With BelowData, the summary row is the grid's last row. Its title column receives the
        ' "합계" caption.
        _grd.Item(_grd.Rows.Count - 1, titlecolindex) = "합계"
    End Sub
    ''' <summary>
    ''' Rows from 1 onward are summed, skipping the header. A grid with one column or fewer returns
    ''' 0 without reading any cell.
    ''' </summary>
    Public Function CalcColSum(ByRef grd As C1.Win.C1FlexGrid.C1FlexGrid, ByVal ColIndex As Integer) As Decimal
        Dim mysum As Decimal = 0
        Dim rtn As Decimal = 0
        If grd.Cols.Count <= 1 Then Exit Function
        For ix = 1 To grd.Rows.Count - 1
            Try
                ' The cell value is late-bound and converted to Decimal, so numeric text such as
                ' "12" adds 12.
                mysum = mysum + grd.Item(ix, ColIndex)
            Catch ex As Exception
                MessageBox.Show("-------------------" + vbCrLf _
                                + "    오류 발생     " + vbCrLf _
                                + "-------------------" + vbCrLf _
                                + "발생함수 : CalcCol" + vbCrLf _
                                + "---------------------------------" + vbCrLf _
                                + ex.Message)
                ' A cell that cannot be added shows a message and is left out; the other rows still
                ' add up.
            End Try
        Next
        rtn = mysum
        Return rtn
    End Function
    ''' <summary>
    ''' Switching back to Normal stops OwnerDrawCell events, so the styles from GridStyleEnable stop
    ''' being applied by owner-draw handlers.
    ''' </summary>
    Public Sub GridStyleDisable(ByRef fGrid As C1.Win.C1FlexGrid.C1FlexGrid)
        fGrid.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.Normal
    End Sub
    ''' <summary>
    ''' Member names must match the style names added in GridStyleEnable exactly, because
    ''' GridStyleSetName uses the name as the style key.
    ''' </summary>
    Enum GridStyleNames
        긍정_전경강조
        부정_전경강조
        부정_배경강조
        부정_진한배경강조
    End Enum
    ''' <summary>
    ''' For example, GridStyleNames.부정_배경강조 returns "부정_배경강조", which is the key for fGrid.Styles.
    ''' </summary>
    Public Function GridStyleSetName(ByVal sty As GridStyleNames) As String
        Dim rtn As String = System.Enum.GetName(GetType(GridStyleNames), sty)
        Return rtn
    End Function
    Public Sub GridStyleEnable(ByRef fGrid As C1.Win.C1FlexGrid.C1FlexGrid)
        Dim 긍정_전경강조 As CellStyle
        긍정_전경강조 = fGrid.Styles.Add("긍정_전경강조")
        긍정_전경강조.BackColor = SystemColors.GradientActiveCaption
        긍정_전경강조.ForeColor = Color.Black
        Dim 부정_전경강조 As CellStyle
        부정_전경강조 = fGrid.Styles.Add("부정_전경강조")
        부정_전경강조.BackColor = SystemColors.Info
        부정_전경강조.ForeColor = Color.Red
        Dim 부정_배경강조 As CellStyle
        부정_배경강조 = fGrid.Styles.Add("부정_배경강조")
        부정_배경강조.BackColor = Color.IndianRed
        부정_배경강조.ForeColor = Color.LightYellow
        Dim 부정_진한배경강조 As CellStyle
        부정_진한배경강조 = fGrid.Styles.Add("부정_진한배경강조")
        부정_진한배경강조.BackColor = Color.DarkRed
        부정_진한배경강조.ForeColor = Color.LightYellow

        ' These three styles are identical, and because they are not in GridStyleNames they are
        ' reached only by their literal names.
        Dim CRITICAL As CellStyle
        Dim CRITICAL1 As CellStyle
        Dim CRITICAL2 As CellStyle

        CRITICAL = fGrid.Styles.Add("CRITICAL")
        CRITICAL.BackColor = Color.Red
        CRITICAL.ForeColor = Color.Yellow
        CRITICAL.Font = New Font(fGrid.Font, FontStyle.Bold)
        CRITICAL1 = fGrid.Styles.Add("CRITICAL1")
        CRITICAL1.BackColor = Color.Red
        CRITICAL1.ForeColor = Color.Yellow
        CRITICAL1.Font = New Font(fGrid.Font, FontStyle.Bold)
        CRITICAL2 = fGrid.Styles.Add("CRITICAL2")
        CRITICAL2.BackColor = Color.Red
        CRITICAL2.ForeColor = Color.Yellow
        CRITICAL2.Font = New Font(fGrid.Font, FontStyle.Bold)

        ' OwnerDraw mode raises OwnerDrawCell for each cell, where handlers can assign the named
        ' styles above.
        fGrid.DrawMode = DrawModeEnum.OwnerDraw
    End Sub
    Public Sub ExportXLS(ByVal formobj As System.Windows.Forms.Form, ByRef fGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal fname As String)
        Dim myFile As New SaveFileDialog()
        ' With AddExtension off, a name typed without ".xlsx" is saved exactly as typed.
        myFile.AddExtension = False
        myFile.DefaultExt = "xlsx"
        myFile.Filter = "xlsx files (*.xlsx)|*.xlsx"
        myFile.FilterIndex = 1
        myFile.RestoreDirectory = True
        myFile.FileName = fname
        Dim ds As DialogResult = myFile.ShowDialog()
        If ds = DialogResult.OK Then
            Try
                ' The form is locked and shows a wait cursor during the save. The Finally block
                ' restores both whether the save succeeds or throws.
                formobj.Enabled = False
                formobj.Cursor = Cursors.WaitCursor
                ' AsDisplayed writes cell text as formatted on screen rather than the raw values.
                fGrid.SaveExcel(myFile.FileName, FileFlags.IncludeFixedCells Or FileFlags.AsDisplayed)
                MessageBox.Show(myFile.FileName & " 파일 저장성공...", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("파일저장실패 : " & ex.Message)
            Finally
                formobj.Enabled = True
                formobj.Cursor = Cursors.Default
                myFile = Nothing
            End Try
        End If
    End Sub
End Module
