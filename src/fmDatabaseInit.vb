''' <summary>
''' Clears whole groups of accounting tables after the user confirms twice, one button handler per
''' data group: goods, clients, sales slips, purchase slips and deposit slips. Each handler builds a
''' semicolon-separated batch of DELETE or UPDATE statements in the shared QryStr field. It sends
''' the batch in one call to modDatabase.RunQryDelete and reports the outcome from the integer that
''' call returns. On load, the form shows the database host and port read from the registry.
''' </summary>
Public Class fmDatabaseInit
    ''' <summary>
    ''' Shared SQL batch buffer; every handler resets it to an empty string before appending, so no
    ''' statements from an earlier click are carried into the next batch.
    ''' </summary>
    Dim QryStr As String

    ''' <summary>
    ''' Both prompts default to Button2 (Cancel), so pressing Enter cancels. Cancelling either
    ''' prompt leaves before any SQL is built.
    ''' </summary>
    Private Sub btnDel_GDS_Click(sender As System.Object, e As System.EventArgs) Handles btnDel_GDS.Click
        '품목 목록 삭제
        If MessageBox.Show("품목 목록을 삭제 하시겠습니까?", "품목 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        If MessageBox.Show("삭제된 품목 목록은 복구되지 않습니다. 그래도 삭제 하시겠습니까?", "품목 삭제 확인 2차", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        '쿼리 스트링 초기화
        QryStr = ""

        ' Statements are joined with vbCrLf and run in the order appended. Here the two stock
        ' tables are cleared before TBL_GDS, then both price lists.
        QryStr += "DELETE FROM TBL_CURRENT_GDS_STOCK  ;         " & vbCrLf
        QryStr += "DELETE FROM TBL_BASE_GDS_STOCK     ;         " & vbCrLf
        QryStr += "DELETE FROM TBL_GDS                ;         " & vbCrLf
        QryStr += "DELETE FROM TBL_GDS_PRICELIST_IN   ;         " & vbCrLf
        QryStr += "DELETE FROM TBL_GDS_PRICELIST_OUT  ;         " & vbCrLf

        Try

            ' The whole multi-statement string goes in a single call, so the integer returned
            ' describes the batch as one unit rather than each statement.
            Dim Result As Integer = modDatabase.RunQryDelete(QryStr)

            If Result <> -1 Then
                ' Three outcomes follow from Result: -1 shows the failure box, 1 shows the success
                ' box, and any other value, for example 0 or 5, jumps to CloseOut with no message
                ' at all.
                If Not Result = 1 Then GoTo CloseOut

                MessageBox.Show("삭제 성공 하였습니다.", "삭제 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("삭제 실패 하였습니다.", "삭제 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GoTo CloseOut
            End If

        Catch ex As Exception

        End Try

' Common exit point reached by the GoTo statements and by falling through after the Try block.
CloseOut:


    End Sub

    ''' <summary>
    ''' Same double-confirmation flow as the goods handler, applied to client data and the
    ''' receivable and payable balance tables.
    ''' </summary>
    Private Sub btnDel_CLIENT_Click(sender As System.Object, e As System.EventArgs) Handles btnDel_CLIENT.Click
        '거래처 목록 삭제
        If MessageBox.Show("거래처 목록을 삭제 하시겠습니까?", "거래처 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        If MessageBox.Show("삭제된 거래처 목록은 복구되지 않습니다. 그래도 삭제 하시겠습니까?", "거래처 삭제 확인 2차", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        '쿼리 스트링 초기화
        QryStr = ""

        ' The base and current MISU and MIJI tables are emptied before TBL_CLIENT itself within
        ' the same batch.
        QryStr += "DELETE FROM TBL_BASE_MISU      ;             " & vbCrLf
        QryStr += "DELETE FROM TBL_CURRENT_MISU   ;             " & vbCrLf
        QryStr += "DELETE FROM TBL_BASE_MIJI      ;             " & vbCrLf
        QryStr += "DELETE FROM TBL_CURRENT_MIJI   ;             " & vbCrLf

        QryStr += "DELETE FROM TBL_CLIENT         ;             " & vbCrLf
        ' SQL Server command that resets the identity counter of TBL_CLIENT. After reseeding to 0
        ' on a table that once held rows, the next inserted client gets identity 1 again.
        QryStr += "DBCC CHECKIDENT('TBL_CLIENT', reseed, 0);    " & vbCrLf

        Try

            Dim Result As Integer = modDatabase.RunQryDelete(QryStr)

            If Result <> -1 Then
                If Not Result = 1 Then GoTo CloseOut

                MessageBox.Show("삭제 성공 하였습니다.", "삭제 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("삭제 실패 하였습니다.", "삭제 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GoTo CloseOut
            End If

        Catch ex As Exception

        End Try

CloseOut:


    End Sub

    ''' <summary>
    ''' Clears sales slips, sub rows before main rows. It also alters the outgoing price list and
    ''' the current MISU balances.
    ''' </summary>
    Private Sub btnDel_SLIP_MECH_Click(sender As System.Object, e As System.EventArgs) Handles btnDel_SLIP_MECH.Click
        '매출 전표 삭제
        If MessageBox.Show("매출 전표를 삭제 하시겠습니까?", "매출 전표 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        If MessageBox.Show("삭제된 매출 전표는 복구되지 않습니다. 그래도 삭제 하시겠습니까?", "매출 전표 삭제 확인 2차", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        '쿼리 스트링 초기화
        QryStr = ""

        QryStr += "DELETE FROM TBL_SLIP_MECH_SUB                  ;          " & vbCrLf
        QryStr += "DELETE FROM TBL_SLIP_MECH_MAIN                 ;          " & vbCrLf
        ' Sets GDS_PRICE and MISU to 0 across all rows. Unlike the deletes, the MISU update keeps
        ' the TBL_CURRENT_MISU rows themselves in place.
        QryStr += "UPDATE TBL_GDS_PRICELIST_OUT SET GDS_PRICE = 0 ;          " & vbCrLf
        QryStr += "UPDATE TBL_CURRENT_MISU      SET MISU      = 0 ;          " & vbCrLf
        QryStr += "DELETE FROM TBL_GDS_PRICELIST_OUT  ;          " & vbCrLf

        Try

            Dim Result As Integer = modDatabase.RunQryDelete(QryStr)

            If Result <> -1 Then
                If Not Result = 1 Then GoTo CloseOut

                MessageBox.Show("삭제 성공 하였습니다.", "삭제 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("삭제 실패 하였습니다.", "삭제 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GoTo CloseOut
            End If

        Catch ex As Exception

        End Try

CloseOut:


    End Sub

    ''' <summary>
    ''' Clears purchase slips, sub rows before main rows, using the same confirm, run and report
    ''' sequence as the other handlers.
    ''' </summary>
    Private Sub btnDel_SLIP_NORRAVIA_Click(sender As System.Object, e As System.EventArgs) Handles btnDel_SLIP_NORRAVIA.Click
        '매입 전표 삭제
        If MessageBox.Show("매입 전표를 삭제 하시겠습니까?", "매입 전표 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        If MessageBox.Show("삭제된 매입 전표는 복구되지 않습니다. 그래도 삭제 하시겠습니까?", "매입 전표 삭제 확인 2차", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        '쿼리 스트링 초기화
        QryStr = ""

        QryStr += "DELETE FROM TBL_SLIP_NORRAVIA_SUB      ;          " & vbCrLf
        QryStr += "DELETE FROM TBL_SLIP_NORRAVIA_MAIN     ;          " & vbCrLf
        ' This batch also empties the outgoing price list, the same table the sales-slip and goods
        ' handlers clear.
        QryStr += "DELETE FROM TBL_GDS_PRICELIST_OUT  ;          " & vbCrLf

        Try

            Dim Result As Integer = modDatabase.RunQryDelete(QryStr)

            If Result <> -1 Then
                If Not Result = 1 Then GoTo CloseOut

                MessageBox.Show("삭제 성공 하였습니다.", "삭제 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("삭제 실패 하였습니다.", "삭제 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GoTo CloseOut
            End If

        Catch ex As Exception

        End Try

CloseOut:


    End Sub

    ''' <summary>
    ''' Disposes the form once it has closed, releasing its controls.
    ''' </summary>
    Private Sub fmDatabaseInit_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the connection target as "host,port", using the comma separator SQL Server accepts.
    ''' When the registry values are absent, the label reads "Localhost,49512".
    ''' </summary>
    Private Sub fmDatabaseInit_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        '현재 서버 주소 설정
        lblSvrAddr.Text = modGlobalFunction.Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "DATABASEPATH", "Localhost") & "," & _
                            modGlobalFunction.Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "DATABASEPORT", "49512")

    End Sub

    ''' <summary>
    ''' Clears deposit slips together with every current receivable row. TBL_BASE_MISU is not
    ''' touched here.
    ''' </summary>
    Private Sub btnDel_SLIP_MONEY_IN_Click(sender As System.Object, e As System.EventArgs) Handles btnDel_SLIP_MONEY_IN.Click
        '입금 전표 초기화 

        '입금 전표 삭제
        If MessageBox.Show("입금 전표를 삭제 하시겠습니까?", "입금 전표 삭제 확인", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        If MessageBox.Show("삭제된 입금 전표는 복구되지 않습니다. 그래도 삭제 하시겠습니까?", "입금 전표 삭제 확인 2차", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '취소 했으면 빠저나가기..

        '쿼리 스트링 초기화
        QryStr = ""

        QryStr += "DELETE FROM TBL_SLIP_MONEY_IN      ;      " & vbCrLf
        ' TBL_CURRENT_MISU is fully emptied here. The client handler also empties it, while the
        ' sales-slip handler only zeroes its MISU values.
        QryStr += "DELETE FROM TBL_CURRENT_MISU       ;      " & vbCrLf

        Try

            Dim Result As Integer = modDatabase.RunQryDelete(QryStr)

            If Result <> -1 Then
                If Not Result = 1 Then GoTo CloseOut

                MessageBox.Show("삭제 성공 하였습니다.", "삭제 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                MessageBox.Show("삭제 실패 하였습니다.", "삭제 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GoTo CloseOut
            End If

        Catch ex As Exception

        End Try

CloseOut:


    End Sub
End Class
