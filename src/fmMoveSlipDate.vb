''' <summary>
''' A dialog that moves a slip to a new date. The caller supplies the slip's date, number and type
''' in the shared formSend values, and the form reads back ReciveValue1 when it closes. On load, the
''' calendar is set to the current slip date and a title is chosen by slip type. The move button
''' asks for confirmation and rejects an unchanged date. It then builds an UPDATE statement with
''' MakeSqlMove, runs it through RunQryUpdate, and stores the new short date in ReciveValue1 only
''' when that call returns 0.
''' </summary>
Public Class fmMoveSlipDate

    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        Dim sSql As String = ""
        Dim iResult As Integer
        ' This runs before either early exit, so a cancelled or rejected move still leaves the
        ' receive value as InitReciveValue sets it.
        InitReciveValue()
        If MessageBox.Show("현재 수정중인 내역은 저장되지 않으며 날짜만 변경됩니다." & vbNewLine & _
                           "전표의 수정은 날짜변경 후 처리하세요." & _
                           "전표를 이동 하시겠습까?", "전표이동 안내", _
                           MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
            Exit Sub
        End If
        ' The comparison is on text, so formSendSlipDate must be in the same short date format
        ' that ToShortDateString produces for this to block a same-day move.
        If mcMoveDate.SelectionStart.ToShortDateString.Equals(formSendSlipDate) Then
            MessageBox.Show("전표 발생일자가 같은 날짜로는 이동이 되지 않습니다.", "이동 날짜 오류", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        sSql = MakeSqlMove()
        Debug.Print(sSql)
        iResult = RunQryUpdate(sSql)
        ' The caller tells success from failure by this value: the new date string after a result
        ' of 0, otherwise an empty string.
        If iResult = 0 Then
            ReciveValue1 = mcMoveDate.SelectionStart.ToShortDateString
        Else
            ReciveValue1 = ""
        End If
        ' The form is disposed here rather than hidden, so the caller must rely on ReciveValue1
        ' and not on the form's controls afterwards.
        Me.Dispose()
    End Sub
    Private Function MakeSqlMove() As String
        Dim sSql As String = ""
        Dim sSqlMain As String = ""
        ' The Date is converted implicitly to String, so its text format follows the current
        ' culture's conversion rules.
        Dim sMoveDate As String = Me.mcMoveDate.SelectionStart
        ' Doubling each single quote keeps the slip number inside its quoted SQL literal, so A'1
        ' becomes A''1.
        Dim sSlipNo As String = Replace(CStr(formSendSlipNo), "'", "''")
        Try
            ' Each case updates a different table, date column and key column. Only the slip types
            ' listed here produce an UPDATE statement.
            Select Case formSendSlipType
                Case enumSlipTypeCode.SLIP_TYPE_MECH
                    sSqlMain = sSqlMain & "--------------  전표 메인   전표번호 변경          " & vbNewLine
                    sSqlMain = sSqlMain & "UPDATE [sale]                                      " & vbNewLine
                    sSqlMain = sSqlMain & "SET                                                " & vbNewLine
                    sSqlMain = sSqlMain & "      [일자]        = '" & sMoveDate & "'           " & vbNewLine
                    sSqlMain = sSqlMain & "WHERE [sale no]     = '" & sSlipNo & "';        " & vbNewLine
                    sSqlMain = sSqlMain & "--------------  디테일 서브 전표번호 변경          " & vbNewLine

                Case enumSlipTypeCode.SLIP_TYPE_NORRAVIA
                    sSqlMain = sSqlMain & "--------------  전표 메인   전표번호 변경          " & vbNewLine
                    sSqlMain = sSqlMain & "UPDATE [buy]                                      " & vbNewLine
                    sSqlMain = sSqlMain & "SET                                                " & vbNewLine
                    sSqlMain = sSqlMain & "      [구매일]        = '" & sMoveDate & "'           " & vbNewLine
                    sSqlMain = sSqlMain & "WHERE [Serial No]     = '" & sSlipNo & "';        " & vbNewLine
                    sSqlMain = sSqlMain & "--------------  디테일 서브 전표번호 변경          " & vbNewLine

                Case enumSlipTypeCode.SLIP_TYPE_MECH_RETURN
                    sSqlMain = sSqlMain & "--------------  전표 메인   전표번호 변경          " & vbNewLine
                    sSqlMain = sSqlMain & "UPDATE [return]                                      " & vbNewLine
                    sSqlMain = sSqlMain & "SET                                                " & vbNewLine
                    sSqlMain = sSqlMain & "      [일자]        = '" & sMoveDate & "'           " & vbNewLine
                    sSqlMain = sSqlMain & "WHERE [return no]   = '" & sSlipNo & "';        " & vbNewLine
                    sSqlMain = sSqlMain & "--------------  디테일 서브 전표번호 변경          " & vbNewLine
            End Select
            ' A closing comment marker is appended after the Select, whichever case ran.
            sSqlMain = sSqlMain & "    /* --================================================ */       " & vbNewLine
            sSql = sSqlMain

        Catch ex As Exception
            ' On any exception the function returns an empty string instead of a partly built
            ' statement.
            Debug.Print(ex.Message)
            sSql = ""
        End Try
        Debug.Print(sSqlMain)
        Return sSql

    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The cancel path clears the receive value the same way before disposing, so the caller
        ' sees no new date.
        InitReciveValue()
        Me.Dispose()
    End Sub

    Private Sub fmMoveSlipDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Presetting the calendar to the slip's own date means pressing Move without choosing a
        ' date hits the same-date check.
        mcMoveDate.SelectionStart = formSendSlipDate
        Select Case formSendSlipType
            Case enumSlipTypeCode.SLIP_TYPE_ORDER
                lblSlipTitle.Text = "구매발주 전표의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_MECH
                lblSlipTitle.Text = "매출 전표(거래명세서)의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_NORRAVIA
                lblSlipTitle.Text = "매입 전표(구매)의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_MECH_RETURN
                lblSlipTitle.Text = "반품 전표의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_NORRAVIA_RETURN
                lblSlipTitle.Text = "구매 반품 전표의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_PRODUCTION_COMPLETE
                lblSlipTitle.Text = "생산완료 전표의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_PRODUCTION_REQUEST
                lblSlipTitle.Text = "생산의뢰 전표의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_MONEY_IN
                lblSlipTitle.Text = "입금 전표의 날짜 이동입니다."

            Case enumSlipTypeCode.SLIP_TYPE_MONEY_OUT
                lblSlipTitle.Text = "출금 전표의 날짜 이동입니다."

            ' For SLIP_TYPE_NONE the title label keeps whatever text it already had.
            Case enumSlipTypeCode.SLIP_TYPE_NONE

        End Select

    End Sub
End Class
