Module modFindGds
    ''' <summary>
    ''' 제조업 : 해당거래처의 해당상품의 최종판매단가를 돌려준다.
    ''' </summary>
    ''' <param name="findClientKey"></param>
    ''' <param name="findGdsKey"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindGdsLastUnitPriceMech(ByVal findClientKey As String, ByVal findGdsKey As String, ByVal GdsPrice As Decimal) As Decimal
        Dim SqlStr As String = ""
        Dim findGdsPrice As Decimal = GdsPrice

        SqlStr = ""
        SqlStr = SqlStr & "SELECT                                                             " & vbCrLf
        SqlStr = SqlStr & " TOP(1) M.일자 , M.[SALE NO] , S.SUBKEY , S.단가 AS 최종판매단가   " & vbCrLf
        SqlStr = SqlStr & "FROM                                                               " & vbCrLf
        SqlStr = SqlStr & " [SALE-SUB]         AS S                                           " & vbCrLf
        SqlStr = SqlStr & " LEFT JOIN  SALE    AS M                                           " & vbCrLf
        SqlStr = SqlStr & " ON S.[SALE NO] = M.[SALE NO]                                      " & vbCrLf
        SqlStr = SqlStr & "WHERE                                                              " & vbCrLf
        ' Single quotes are doubled so that the keys stay inside the SQL string literals.
        SqlStr = SqlStr & " M.업체CODE = '" & Replace(findClientKey, "'", "''") & "'   -- 업체코드                " & vbCrLf
        SqlStr = SqlStr & " AND                                                               " & vbCrLf
        SqlStr = SqlStr & " S.CODE = '" & Replace(findGdsKey, "'", "''") & "'      -- 품목코드                    " & vbCrLf
        SqlStr = SqlStr & "ORDER BY                                                           " & vbCrLf
        ' The latest date wins, then the highest sale number, then the highest SUBKEY, so TOP(1)
        ' picks the last line entered when several fall on the same day.
        SqlStr = SqlStr & " M.일자 DESC , M.[SALE NO] DESC ,  S.SUBKEY DESC                   " & vbCrLf

        ' SQL 실행
        Debug.Print(SqlStr)
        Try
            ' sql문 실행 후 행수가 1개 이상인 경우에만 OK.
            Select Case modDatabase.RunQrySelect(SqlStr, OleRdr)
                Case 0
                    OleRdr.Close()
                ' Only result code 1 reads a row. Every branch closes the reader, so the next
                ' query can reuse it.
                Case 1
                    ' 데이터 읽음
                    OleRdr.Read()
                    ' A NULL price makes this assignment throw into the Catch, which leaves
                    ' findGdsPrice at GdsPrice.
                    findGdsPrice = OleRdr("최종판매단가")
                    OleRdr.Close()
                Case -1
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select
        Catch ex As Exception
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try

        Return findGdsPrice
    End Function

    ''' <summary>
    ''' 해당거래처의 해당상품의 최종매입단가를 돌려준다.
    ''' </summary>
    ''' <param name="findClientKey"></param>
    ''' <param name="findGdsKey"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindGdsLastUnitPriceNorravia(ByVal findClientKey As String, ByVal findGdsKey As String, ByVal GdsPrice As Decimal) As Decimal
        Dim SqlStr As String = ""
        Dim findGdsPrice As Decimal = GdsPrice

        SqlStr = ""
        SqlStr = SqlStr & "SELECT                                                             " & vbCrLf
        SqlStr = SqlStr & "     TOP(1) SH.구매일                            AS 거래일         " & vbCrLf
        SqlStr = SqlStr & "    ,SH.[SERIAL NO]                              AS 전표번호       " & vbCrLf
        SqlStr = SqlStr & "    ,SD.SUBKEY                                   AS SUBKEY         " & vbCrLf
        ' The price is converted to one decimal place in SQL, so a stored 1234.56 comes back as
        ' 1234.6.
        SqlStr = SqlStr & "    ,CONVERT(DECIMAL(10,1),SD.구입단가 )         AS 최종매입단가   " & vbCrLf
        SqlStr = SqlStr & "FROM                                                               " & vbCrLf
        SqlStr = SqlStr & "    [BUY-SUB]    AS SD LEFT OUTER JOIN                             " & vbCrLf
        SqlStr = SqlStr & "    BUY          AS SH                                             " & vbCrLf
        SqlStr = SqlStr & "    ON SD.[SERIAL NO] = SH.[SERIAL NO]                             " & vbCrLf
        SqlStr = SqlStr & "WHERE                                                              " & vbCrLf
        SqlStr = SqlStr & "    SH.구입처CODE = '" & Replace(findClientKey, "'", "''") & "'   -- 업체코드          " & vbCrLf
        SqlStr = SqlStr & "    AND                                                            " & vbCrLf
        SqlStr = SqlStr & "    SD.품목코드   = '" & Replace(findGdsKey, "'", "''") & "'      -- 품목코드          " & vbCrLf
        SqlStr = SqlStr & "ORDER BY                                                           " & vbCrLf
        ' Same tie-breaking as the sale lookup: newest purchase date, then serial number, then
        ' SUBKEY.
        SqlStr = SqlStr & "    SH.구매일 DESC, SH.[SERIAL NO]  DESC, SD.SUBKEY DESC           " & vbCrLf

        ' SQL 실행
        Debug.Print(SqlStr)
        Try
            ' sql문 실행 후 행수가 1개 이상인 경우에만 OK.
            Select Case modDatabase.RunQrySelect(SqlStr, OleRdr)
                Case 0
                    OleRdr.Close()
                ' Only result code 1 reads a row. All branches close the reader.
                Case 1
                    ' 데이터 읽음
                    OleRdr.Read()
                    findGdsPrice = OleRdr("최종매입단가")
                    OleRdr.Close()
                Case -1
                    OleRdr.Close()
                Case Else
                    OleRdr.Close()
            End Select
        Catch ex As Exception
            If OleRdr IsNot Nothing AndAlso Not OleRdr.IsClosed Then OleRdr.Close()
            MessageBox.Show("검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try

        Return findGdsPrice
    End Function

    ''' <summary>
    ''' GRID 의 품명 칼럼의 텍스트 박스에서 문자열값을 입력후 포커스가 벗어날때 해당값을 찾아서 셋팅한다.
    ''' 찾는 값이 없을 경우에는 찾기창이 자동으로 띄워진다.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks> 
    ''' 사용예 :
    '''Private Sub vGrid_ValidateEdit(sender As Object, e As ValidateEditEventArgs) Handles vGrid.ValidateEdit
    '''    If vGrid.CurrentCell Is Nothing Then Exit Sub
    '''    mFindGdsValidateEdit(sender, e, vGrid, mStartEditValue, txtClientCode.Text)  ' 상품검색창접속 관련
    '''End Sub
    '''</remarks>
    Public Sub mFindGdsValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs _
                                    , ByRef vGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal StartEditValue As String, ByVal vClientCode As String)

        ' Grid에서 전표상품검색 
        Dim vCellText As String = ""
        Dim vPrevRowdText As String = ""
        Dim vObject As Object
        ' Editor text made only of spaces asks for the previous row's item name as the search
        ' source.
        If vGrid.Editor.Text.Length >= 1 And vGrid.Editor.Text.Trim = "" Then   ' 문자열이 없이 백스페이스만 있는 경우.
            If e.Row > 1 Then   ' 이전 행의 상품명을 자동으로 넣음.
                vPrevRowdText = CStr(vGrid(e.Row - 1, "품명"))
            Else
                vPrevRowdText = ""
                ' Row 1 has no previous row here, so the blanks are cleared and the edit is
                ' cancelled, keeping the cell in edit mode.
                vGrid.Editor.Text = "" ' 첫행이면 이전행의 값이 없기 때문에 백스페이스로 지워주고 넘어감
                e.Cancel = True
                Exit Sub
            End If
        End If

        vCellText = vGrid.Editor.Text.Trim

        ' 셀의값이 이전값과 같고 이전행의 값이 없으면 아무것도 할일없음.
        If StartEditValue = vCellText And vPrevRowdText = "" Then
            Exit Sub
        End If
        Try
            ' The subtotal is recalculated before any dialog opens. A failure, for example
            ' non-numeric cells, leaves the old subtotal.
            CalcGridRow(vGrid, e.Row)
        Catch ex As Exception
        End Try

        Select Case e.Col
            Case vGrid.Cols("품명").Index
                '  취소
                If vCellText = "" And vPrevRowdText = "" Then
                    ' 셀 및 행 삭제 
                    InitSlipGridRow(vGrid, e.Row)
                    modGlobalFunction.GridNumbering(vGrid)
                Else
                    ' 상품검색창에 넘겨주는 값은 셀또는 이전행의 값.
                    If vPrevRowdText <> "" Then    ' 이전행의 값이 있으면 우선.
                        ' (영문)(숫자) (한글)움직입 자동차 엔진ASSY   =>  영문, 숫자만 분리

                        Dim vInt As Integer = 0
                        Dim vArrayStr() As String
                        vObject = vInt
                        ' Split on single spaces, so double spaces produce empty words that count
                        ' toward UBound.
                        vArrayStr = Split(vPrevRowdText, " ")
                        ' 어레이 첨자 : 0 ~ UBound(배열변수)
                        Select Case UBound(vArrayStr)
                            Case 0, 1     ' 앞의 한단어
                                ' 공백이 2번째 앞
                                Select Case Len(vArrayStr(0))
                                    Case Is < 3    ' 영문
                                        modGlobalVal.SendValue1 = vArrayStr(0)
                                    Case Is < 5    ' 숫자 2자리
                                        modGlobalVal.SendValue1 = Left(vArrayStr(0), 2)
                                    Case Is >= 5    ' 숫자 3자리
                                        modGlobalVal.SendValue1 = Left(vArrayStr(0), 3)
                                End Select

                            ' With three words, the first word is kept, followed by the second
                            ' word whole if it is under 3 characters, otherwise just its first
                            ' character. "AB 12 엔진" gives "AB 12", and "AB 123 엔진" gives "AB 1".
                            Case 2     ' 앞의 두단어

                                modGlobalVal.SendValue1 = vArrayStr(0)
                                Select Case Len(vArrayStr(1))
                                    Case Is < 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & vArrayStr(1)
                                    Case Is >= 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & Left(vArrayStr(1), 1)
                                End Select

                            ' With four or more words, the first two are kept whole and the third
                            ' follows the same rule. "AB 12 XYZ 엔진" gives "AB 12 X".
                            Case Is > 2   ' 앞의 세단어
                                modGlobalVal.SendValue1 = vArrayStr(0)
                                modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & vArrayStr(1)
                                Select Case Len(vArrayStr(2))
                                    Case Is < 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & vArrayStr(2)
                                    Case Is >= 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & Left(vArrayStr(2), 1)
                                End Select

                        End Select
                        modGlobalVal.SendValue2 = vClientCode.Trim
                    Else
                        ' Without a previous-row value, the trimmed cell text is sent to the
                        ' dialog as typed.
                        modGlobalVal.SendValue1 = vCellText
                        modGlobalVal.SendValue2 = vClientCode.Trim
                    End If
                    fmSlipFindGds.ShowDialog()
                End If
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' BOM 수주
    ''' GRID 의 품명 칼럼의 텍스트 박스에서 문자열값을 입력후 포커스가 벗어날때 해당값을 찾아서 셋팅한다.
    ''' 찾는 값이 없을 경우에는 찾기창이 자동으로 띄워진다.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks> 
    ''' 사용예 :
    '''Private Sub vGrid_ValidateEdit(sender As Object, e As ValidateEditEventArgs) Handles vGrid.ValidateEdit
    '''    If vGrid.CurrentCell Is Nothing Then Exit Sub
    '''    mFindBOMGdsValidateEdit(sender, e, vGrid, mStartEditValue, txtClientCode.Text)  ' 자재검색창접속 관련
    '''End Sub
    '''</remarks>
    Public Sub mFindBOMGdsValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs _
                                    , ByRef vGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal StartEditValue As String, ByVal vClientCode As String)

        ' Grid에서 전표자재검색 
        Dim vCellText As String = ""
        Dim vPrevRowdText As String = ""
        Dim vObject As Object
        If vGrid.Editor.Text.Length >= 1 And vGrid.Editor.Text.Trim = "" Then   ' 문자열이 없이 백스페이스만 있는 경우.
            If e.Row > 1 Then   ' 이전 행의 상품명을 자동으로 넣음.
                vPrevRowdText = CStr(vGrid(e.Row - 1, "자재명"))
            Else
                vPrevRowdText = ""
                vGrid.Editor.Text = "" ' 첫행이면 이전행의 값이 없기 때문에 백스페이스로 지워주고 넘어감
                e.Cancel = True
                Exit Sub
            End If
        End If

        vCellText = vGrid.Editor.Text.Trim

        ' 셀의값이 이전값과 같고 이전행의 값이 없으면 아무것도 할일없음.
        If StartEditValue = vCellText And vPrevRowdText = "" Then
            Exit Sub
        End If
        Try
            CalcGridRow(vGrid, e.Row)
        Catch ex As Exception
        End Try

        Select Case e.Col
            Case vGrid.Cols("자재명").Index
                '  취소
                If vCellText = "" And vPrevRowdText = "" Then
                    ' 셀 및 행 삭제 
                    InitSlipGridRow(vGrid, e.Row)
                    modGlobalFunction.GridNumbering(vGrid)
                Else
                    ' 상품검색창에 넘겨주는 값은 셀또는 이전행의 값.
                    If vPrevRowdText <> "" Then    ' 이전행의 값이 있으면 우선.
                        ' (영문)(숫자) (한글)움직입 자동차 엔진ASSY   =>  영문, 숫자만 분리

                        Dim vInt As Integer = 0
                        Dim vArrayStr() As String
                        vObject = vInt
                        vArrayStr = Split(vPrevRowdText, " ")
                        ' 어레이 첨자 : 0 ~ UBound(배열변수)
                        Select Case UBound(vArrayStr)
                            Case 0, 1     ' 앞의 한단어
                                ' 공백이 2번째 앞
                                Select Case Len(vArrayStr(0))
                                    Case Is < 3    ' 영문
                                        modGlobalVal.SendValue1 = vArrayStr(0)
                                    Case Is < 5    ' 숫자 2자리
                                        modGlobalVal.SendValue1 = Left(vArrayStr(0), 2)
                                    Case Is >= 5    ' 숫자 3자리
                                        modGlobalVal.SendValue1 = Left(vArrayStr(0), 3)
                                End Select

                            Case 2     ' 앞의 두단어

                                modGlobalVal.SendValue1 = vArrayStr(0)
                                Select Case Len(vArrayStr(1))
                                    Case Is < 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & vArrayStr(1)
                                    Case Is >= 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & Left(vArrayStr(1), 1)
                                End Select

                            Case Is > 2   ' 앞의 세단어
                                modGlobalVal.SendValue1 = vArrayStr(0)
                                modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & vArrayStr(1)
                                Select Case Len(vArrayStr(2))
                                    Case Is < 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & vArrayStr(2)
                                    Case Is >= 3
                                        modGlobalVal.SendValue1 = modGlobalVal.SendValue1 & " " & Left(vArrayStr(2), 1)
                                End Select

                        End Select
                        modGlobalVal.SendValue2 = vClientCode.Trim
                    Else
                        modGlobalVal.SendValue1 = vCellText
                        modGlobalVal.SendValue2 = vClientCode.Trim
                    End If
                    fmSlipFindGds.ShowDialog()
                End If
            Case Else

        End Select

    End Sub


    ''' <summary>
    ''' 상품찾기 TextBox에서 값입력후 KeyDown 할 경우 호출 
    ''' </summary>
    ''' <param name="FindStr">찾을문자열(상품명)</param>
    ''' <remarks></remarks>
    Public Sub mFindGdsTextBoxKeydonw(ByVal FindStr As String)
        ' TextBox의 값(상품명)을 전역변수 SendValue1 에 셋팅후 상품찾기창을 띄움.
        modGlobalVal.SendValue1 = FindStr
        fmSlipFindGds.ShowDialog()

    End Sub


    Private Sub CalcGridRow(vGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal r As Integer)

        ' 행의 계산항목 
        Try
            ' A blank or non-numeric 수량 or 단가 throws, and the subtotal is then left as it was.
            vGrid(r, "소계") = vGrid(r, "수량") * vGrid(r, "단가")
        Catch ex As Exception

        End Try
    End Sub

End Module
