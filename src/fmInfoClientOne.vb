' Loads one client record from TBL_CLIENT, using the id in SendValue1, into editable fields, then
' writes the edited values back with an UPDATE. On load, the id is checked, LoadClientInfo fills
' the controls through RunQrySelect and the shared OleRdr, and the combo box index is set from
' CLIENT_DEAL_TYPE. Save runs InputDataOK, then UpdateClient through RunQryUpdate. Only after a
' successful update does it copy the displayed values into the shared ReciveValue1 to ReciveValueD
' fields and dispose the form. Exit calls InitReciveValue instead and never assigns those fields.
Imports System.Data.OleDb
Imports System.Globalization

Public Class fmInfoClientOne
    '----------------------------------------------------------------------------------------------
    ' Button Click Event AREA
    '----------------------------------------------------------------------------------------------
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Unlike the save path, this path assigns no ReciveValue field before disposing the form.
        Call InitReciveValue()
        Me.Dispose()
    End Sub

    Private Sub fmInfoClientOne_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing by the window frame reaches only this handler, so InitReciveValue is not called
        ' on that route.
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' On failed validation or a failed update the form stays open, so the user can correct the
        ' input and press Save again.
        If InputDataOK() = False Then
        Else
            If UpdateClient() = True Then
                MessageBox.Show("거래처 정보변경 저장이 성공하였습니다.", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' These fields take the raw control text, not the trimmed values that UpdateClient
                ' stored, so leading or trailing spaces typed by the user appear here but not in
                ' the table.
                ReciveValue1 = lblClientCode.Text
                ReciveValue2 = txtNameCompany.Text
                ' The balances are formatted with thousands separators, for example 1234567
                ' becomes "1,234,567". If GetClientMisu throws, GetClientMiji is never tried and
                ' both fields keep their earlier values.
                Try
                    ReciveValue3 = Format(GetClientMisu(lblClientCode.Text), "#,##0")
                    ReciveValue4 = Format(GetClientMiji(lblClientCode.Text), "#,##0")
                Catch ex As Exception

                End Try

                ReciveValue5 = txtNumCompany.Text
                ReciveValue6 = txtNameOwner.Text
                ' With an empty detail the trailing space is trimmed away, so "Main St" plus ""
                ' yields "Main St".
                ReciveValue7 = Trim(txtAddress.Text + " " + txtAddressDetail.Text)
                ReciveValue8 = txtBizConditions.Text
                ReciveValue9 = txtBizType.Text
                ReciveValueA = txtTelOffice.Text
                ReciveValueB = txtTelFax.Text
                ReciveValueC = txtTelMobile.Text
                ReciveValueD = txtEmailUrl.Text
                Me.Dispose()
            End If
        End If
    End Sub
    '----------------------------------------------------------------------------------------------
    ' NOMAL Function AREA
    '----------------------------------------------------------------------------------------------
    Private Function InputDataOK() As Boolean
        ' Fields are checked in order, and only the first missing one is reported and focused.
        ' Whitespace-only text counts as empty because of Trim.
        InputDataOK = False

        If Trim(txtNameCompany.Text) = "" Then
            MessageBox.Show("거래처 이름을 입력하세요,필수입력 항목입니다.")
            txtNameCompany.Focus()
        ElseIf Trim(txtNumCompany.Text) = "" Then
            MessageBox.Show("사업자 등록번호를 입력하세요,필수입력 항목입니다.")
            txtNumCompany.Focus()

        ElseIf Trim(txtEmailUrl.Text) = "" Then
            MessageBox.Show("담당자 이메일을 입력하세요,필수입력 항목입니다.")
            txtEmailUrl.Focus()
        Else
            InputDataOK = True
        End If

    End Function
    '----------------------------------------------------------------------------------------------
    ' DATABASE Function AREA
    '----------------------------------------------------------------------------------------------
    Private Function UpdateClient() As Boolean
        ' Returns True only when RunQryUpdate reports 0. Every other path, including a bad id,
        ' leaves the default False.
        UpdateClient = False
        Dim clientId As Long
        ' The id must parse as a Long in invariant culture after trimming, so " 42 " gives 42. A
        ' value such as "A42" stops here before any SQL is built.
        If Not Long.TryParse(Trim(lblClientCode.Text), NumberStyles.Integer, CultureInfo.InvariantCulture, clientId) Then
            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            Exit Function
        End If
        Dim sSql As String = ""
        sSql += "UPDATE TBL_CLIENT                                                          " & vbNewLine
        sSql += "    SET                                                                    " & vbNewLine
        ' The deal type is stored as the combo box's SelectedIndex, which is the same number
        ' LoadClientInfo assigns back into SelectedIndex. It is -1 when nothing is selected.
        sSql += "         CLIENT_DEAL_TYPE	   = " + cbBoxClientType.SelectedIndex.ToString + "    " & vbNewLine
        ' Each text value is trimmed, and each single quote is doubled so it stays inside the SQL
        ' literal, for example O'Neil is written as 'O''Neil'.
        sSql += "        ,CLIENT_NUM_COMPANY	   ='" + Replace(Trim(txtNumCompany.Text), "'", "''") + "'        " & vbNewLine
        sSql += "        ,CLIENT_NAME_COMPANY	   ='" + Replace(Trim(txtNameCompany.Text), "'", "''") + "'       " & vbNewLine
        sSql += "        ,CLIENT_NAME_OWNER	   ='" + Replace(Trim(txtNameOwner.Text), "'", "''") + "'         " & vbNewLine
        sSql += "        ,CLIENT_ADDR	           ='" + Replace(Trim(txtAddress.Text), "'", "''") + "'           " & vbNewLine
        sSql += "        ,CLIENT_ADDR_DETAIL	   ='" + Replace(Trim(txtAddressDetail.Text), "'", "''") + "'     " & vbNewLine
        sSql += "        ,CLIENT_ADDR_ZIPCODE    ='" + Replace(Trim(txtZipCode.Text), "'", "''") + "'           " & vbNewLine
        sSql += "        ,CLIENT_BIZ_CONDITIONS  ='" + Replace(Trim(txtBizConditions.Text), "'", "''") + "'     " & vbNewLine
        sSql += "        ,CLIENT_BIZ_TYPE	       ='" + Replace(Trim(txtBizType.Text), "'", "''") + "'           " & vbNewLine
        sSql += "        ,CLIENT_EMP_NAME	       ='" + Replace(Trim(txtClientEmpName.Text), "'", "''") + "'     " & vbNewLine
        sSql += "        ,CLIENT_EMP_POSITION	   ='" + Replace(Trim(txtClientEmpPosition.Text), "'", "''") + "' " & vbNewLine
        sSql += "        ,CLIENT_TEL_OFFICE      ='" + Replace(Trim(txtTelOffice.Text), "'", "''") + "'         " & vbNewLine
        sSql += "        ,CLIENT_TEL_FAX	       ='" + Replace(Trim(txtTelFax.Text), "'", "''") + "'            " & vbNewLine
        sSql += "        ,CLIENT_TEL_MOBILE	   ='" + Replace(Trim(txtTelMobile.Text), "'", "''") + "'         " & vbNewLine
        sSql += "        ,CLIENT_HOMEPAGE	       ='" + Replace(Trim(txtHomeUrl.Text), "'", "''") + "'           " & vbNewLine
        sSql += "        ,CLIENT_EMAIL	       ='" + Replace(Trim(txtEmailUrl.Text), "'", "''") + "'          " & vbNewLine
        sSql += "WHERE                                                                      " & vbNewLine
        ' The WHERE value comes from the parsed Long, not from the label text, so only its
        ' invariant digit form enters the statement.
        sSql += "         CLIENT_ID              = " + clientId.ToString(CultureInfo.InvariantCulture) + "         " & vbNewLine
        Try

            ' A return of 0 means success and 3 triggers the length message. A return of -1, or
            ' any other code, exits without a message here and leaves the result False.
            Select Case RunQryUpdate(sSql)
                Case -1
                Case 0
                    UpdateClient = True
                Case 3
                    MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다.")
            End Select

        Catch Ex As Exception
            ' Any exception from building the command or from RunQryUpdate is reported
            ' generically, and the function returns False.
            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
        End Try
    End Function

    Private Sub fmInfoClientOne_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without an id the form still opens, but the fields stay blank, and a later Save fails
        ' the id parse in UpdateClient.
        If SendValue1 = "" Then
            MessageBox.Show("거래처코드가 지정되지 않아 검색실패", "파라메터 오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Call LoadClientInfo(SendValue1)
    End Sub

    Private Function LoadClientInfo(ByVal k As String) As Integer
        ' The result starts at -1 and no branch assigns another value. The Load handler discards
        ' it either way.
        LoadClientInfo = -1
        Dim clientId As Long
        ' The same invariant Long parse as UpdateClient keeps the WHERE clause limited to a
        ' formatted number.
        If Not Long.TryParse(Trim(k), NumberStyles.Integer, CultureInfo.InvariantCulture, clientId) Then
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If
        Dim sSql As String = ""
        sSql += "SELECT                                          " + vbNewLine
        sSql += "     CLIENT_ID                                  " + vbNewLine
        sSql += "    ,CLIENT_DEAL_TYPE                           " + vbNewLine
        sSql += "    ,CLIENT_NUM_COMPANY                         " + vbNewLine
        sSql += "    ,CLIENT_NAME_COMPANY                        " + vbNewLine
        sSql += "    ,CLIENT_NAME_OWNER                          " + vbNewLine
        sSql += "    ,CLIENT_ADDR                                " + vbNewLine
        sSql += "    ,CLIENT_ADDR_DETAIL                         " + vbNewLine
        sSql += "    ,CLIENT_ADDR_ZIPCODE                        " + vbNewLine
        sSql += "    ,CLIENT_BIZ_CONDITIONS                      " + vbNewLine
        sSql += "    ,CLIENT_BIZ_TYPE                            " + vbNewLine
        sSql += "    ,CLIENT_EMP_NAME                            " + vbNewLine
        sSql += "    ,CLIENT_EMP_POSITION                        " + vbNewLine
        sSql += "    ,CLIENT_TEL_OFFICE                          " + vbNewLine
        sSql += "    ,CLIENT_TEL_FAX                             " + vbNewLine
        sSql += "    ,CLIENT_TEL_MOBILE                          " + vbNewLine
        sSql += "    ,CLIENT_HOMEPAGE                            " + vbNewLine
        sSql += "    ,CLIENT_EMAIL                               " + vbNewLine
        sSql += "    ,CLIENT_CURRENT_STATUS                      " + vbNewLine
        sSql += "FROM                                            " + vbNewLine
        sSql += "    TBL_CLIENT                                  " + vbNewLine
        sSql += "WHERE                                           " + vbNewLine
        sSql += "    CLIENT_ID           =  " + clientId.ToString(CultureInfo.InvariantCulture) + "      " + vbNewLine
        Try
            ' RunQrySelect fills the shared OleRdr. The cases handled are 0 for no matching row, 1
            ' for one row, and -1 or any other value for failure. Each branch closes the reader
            ' itself.
            Select Case RunQrySelect(sSql, OleRdr)
                Case 0
                    OleRdr.Close()
                    MessageBox.Show("미등록 또는 거래중지된 업체 입니다." + vbNewLine + vbNewLine + "업체추가를 눌러 업체를 등록 또는 상태변경을 하세요.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1
                    ' Read moves onto the single row before the items are read. The values then go
                    ' straight into the controls through VB's implicit conversions.
                    OleRdr.Read()
                    lblClientCode.Text = OleRdr.Item("CLIENT_ID")
                    txtNumCompany.Text = OleRdr.Item("CLIENT_NUM_COMPANY")
                    txtNameCompany.Text = OleRdr.Item("CLIENT_NAME_COMPANY")
                    txtNameOwner.Text = OleRdr.Item("CLIENT_NAME_OWNER")
                    txtAddress.Text = OleRdr.Item("CLIENT_ADDR")
                    txtAddressDetail.Text = OleRdr.Item("CLIENT_ADDR_DETAIL")
                    txtZipCode.Text = OleRdr.Item("CLIENT_ADDR_ZIPCODE")
                    txtBizConditions.Text = OleRdr.Item("CLIENT_BIZ_CONDITIONS")
                    txtBizType.Text = OleRdr.Item("CLIENT_BIZ_TYPE")
                    txtClientEmpName.Text = OleRdr.Item("CLIENT_EMP_NAME")
                    txtClientEmpPosition.Text = OleRdr.Item("CLIENT_EMP_POSITION")
                    txtTelOffice.Text = OleRdr.Item("CLIENT_TEL_OFFICE")
                    txtTelFax.Text = OleRdr.Item("CLIENT_TEL_FAX")
                    txtTelMobile.Text = OleRdr.Item("CLIENT_TEL_MOBILE")
                    txtHomeUrl.Text = OleRdr.Item("CLIENT_HOMEPAGE")
                    txtEmailUrl.Text = OleRdr.Item("CLIENT_EMAIL")
                    ' If the stored deal type is outside the combo box's item range, assigning
                    ' SelectedIndex throws, and the Catch below reports the failure.
                    cbBoxClientType.SelectedIndex = OleRdr.Item("CLIENT_DEAL_TYPE")
                    OleRdr.Close()
                Case -1
                    LoadClientInfo = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    LoadClientInfo = -1
                    OleRdr.Close()
                    MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            ' A branch may already have closed the reader, or it may never have been set, so it is
            ' closed only when it is present and still open.
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' After the generic message, the exception text is shown in a second box.
            MessageBox.Show(ex.Message)
        End Try

    End Function
End Class
