''' <summary>
''' Looks up single values for one client through the shared modDatabase objects: the MISU and MIJI
''' amounts and the discount rate. Each function clears OleCmd.Parameters, binds the id to the
''' single ? marker, and lets RunQrySelect open OleRdr with it. It then reads only the first row,
''' closes the reader and clears the parameters again. A missing row or a failed query yields the
''' default, 0 or "0".
''' </summary>
Module modDbFunction
#Region "거래처 관리"
    Public Function GetClientMisu(ByVal Cli_ID As String) As Decimal
        'Cli_ID = 거래처 ID
        Dim GetMisu As Decimal = 0D
        Dim SelectQueryString As String
        '============================================================================
        SelectQueryString = "SELECT MISU FROM TBL_CURRENT_MISU WHERE CLIENT_ID = ?"
        OleCmd.Parameters.Clear()
        ' A Nothing id is bound as an empty string, so it matches only rows whose CLIENT_ID is
        ' empty.
        OleCmd.Parameters.AddWithValue("?", If(Cli_ID, ""))
        Try
            Select Case RunQrySelect(SelectQueryString, OleRdr)
                Case 0  'No Record Read
                    OleRdr.Close()
                Case 1  'Read Success
                    OleRdr.Read()
                    ' A NULL MISU makes CDec throw; the catch then shows the failure boxes and 0
                    ' is returned.
                    GetMisu = CDec(OleRdr("MISU"))
                    OleRdr.Close()
                Case -1  'Read Failure
                    OleRdr.Close()
                Case Else   'Read Failure
                    OleRdr.Close()
            End Select
        Catch ex As Exception
            MessageBox.Show("미수금 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
        End Try
        ' Cleared again so later commands on OleCmd do not carry this id.
        OleCmd.Parameters.Clear()

        Return GetMisu
    End Function

    Public Function GetClientMiji(ByVal Cli_ID As String) As Decimal
        'Cli_ID = 거래처 ID
        Dim GetMiji As Decimal = 0D
        Dim SelectQueryString As String
        '============================================================================
        SelectQueryString = "SELECT MIJI FROM TBL_CURRENT_MIJI WHERE CLIENT_ID = ?"
        OleCmd.Parameters.Clear()
        OleCmd.Parameters.AddWithValue("?", If(Cli_ID, ""))
        Try
            Select Case RunQrySelect(SelectQueryString, OleRdr)
                Case 0  'No Record Read
                    OleRdr.Close()
                Case 1  'Read Success
                    OleRdr.Read()
                    ' As in GetClientMisu, a NULL MIJI ends in the catch and the function returns
                    ' 0.
                    GetMiji = CDec(OleRdr("MIJI"))
                    OleRdr.Close()
                Case -1  'Read Failure
                    OleRdr.Close()
                Case Else   'Read Failure
                    OleRdr.Close()
            End Select
        Catch ex As Exception
            MessageBox.Show("미지급 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
        End Try
        OleCmd.Parameters.Clear()

        Return GetMiji
    End Function

    ''' <summary>
    ''' Returns the rate as text, with "0" when no row is found or the query fails.
    ''' </summary>
    Public Function GetClientDcRate(ByVal Clientcode As String) As String
        Dim ReturnVal As String
        Dim SelectQueryStr As String

        ReturnVal = "0"
        SelectQueryStr = "SELECT 할인율 FROM 매출처code WHERE 업체code = ?"
        OleCmd.Parameters.Clear()
        OleCmd.Parameters.AddWithValue("?", If(Clientcode, ""))

        Try
            Select Case RunQrySelect(SelectQueryStr, OleRdr)
                Case 0  ' No Record Read
                    OleRdr.Close()
                Case 1  ' Read Success
                    OleRdr.Read()
                    ' ToString on a NULL rate gives an empty string rather than "0", so callers
                    ' can receive either value for "no rate".
                    ReturnVal = OleRdr("할인율").ToString
                    OleRdr.Close()
                Case -1 ' Read Failure
                    OleRdr.Close()
                Case Else   ' Read Failure
                    OleRdr.Close()
            End Select

        Catch ex As Exception
            MessageBox.Show("할인율 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try
        OleCmd.Parameters.Clear()
        Return ReturnVal
    End Function

#End Region

End Module
