Imports C1.Win.C1FlexGrid

''' <summary>
''' Lets the user set each client's opening unpaid balance and carries any change into the current
''' unpaid balance. On load, a five-column DataTable is built and filled from TBL_BASE_MIJI joined
''' to TBL_CLIENT, with the stored amount copied into both an "old" and a "new" column. The grid is
''' then bound to it, and only the new column can be edited. Editing a row sets its check column
''' whenever old and new differ. Saving asks for confirmation, then sends one SQL batch per checked
''' row. Each batch shifts the current balance by the difference between the new and old base and
''' then stores the new base.
''' </summary>
Public Class fmInfoBaseMiji

    '--------------------------------------------
    ' 기초 미지급금
    ' 거래처의 기초 미지금금을 조정한다.
    '--------------------------------------------
    Dim tbl As New DataTable("tbl")

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmInfoBaseMiji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 초기화
        fGrid.Rows.Count = 1
        fGrid.Cols.Count = 5

        initDataTable()
        InitGrid()
        LoadClientMijiList() ' 목록을 조회한다.
    End Sub

    Private Sub initDataTable()
        tbl.Clear()
        ' CHK marks rows whose new amount differs from the stored one. SaveBaseMiji writes only
        ' rows where it is set.
        tbl.Columns.Add("CHK", GetType(Boolean))
        tbl.Columns.Add("CLIENT_NAME_COMPANY", GetType(String))
        tbl.Columns.Add("MIJI_OLD", GetType(Decimal))
        tbl.Columns.Add("MIJI_NEW", GetType(Decimal))
        tbl.Columns.Add("CLIENT_ID", GetType(Int32))
    End Sub

    ' 거래업체의 리스트를 조회한다.
    Private Sub LoadClientMijiList()

        Dim sQry As String = ""

        sQry &= "SELECT                                                         " & vbCrLf
        sQry &= "       B.CLIENT_NAME_COMPANY  AS CLIENT_NAME_COMPANY           " & vbCrLf
        sQry &= "      ,A.MIJI                 AS MIJI_OLD                      " & vbCrLf
        sQry &= "      ,A.MIJI                 AS MIJI_NEW                      " & vbCrLf
        sQry &= "      ,A.CLIENT_ID            AS CLIENT_ID                     " & vbCrLf
        sQry &= "FROM                                                           " & vbCrLf
        sQry &= "      TBL_BASE_MIJI                AS A                        " & vbCrLf
        sQry &= "      LEFT JOIN TBL_CLIENT         AS B                        " & vbCrLf
        sQry &= "      ON A.CLIENT_ID = B.CLIENT_ID                             " & vbCrLf
        sQry &= "ORDER BY                                                       " & vbCrLf
        sQry &= "      B.CLIENT_NAME_COMPANY                                    " & vbCrLf

        Try
            ' The result code picks the branch: 1 means rows are ready on OleRdr, and 0, -1 or any
            ' other value shows the same failure message. The reader is closed on every branch.
            Select Case RunQrySelect(sQry, OleRdr)
                Case 0  ' 자료 없음
                    OleRdr.Close()
                    MessageBox.Show("업체 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case 1  ' 검색 성공
                    While (OleRdr.Read())
                        ' The leading 0 starts CHK as false. MIJI_OLD and MIJI_NEW come from the
                        ' same column, so every row loads as unchanged.
                        tbl.Rows.Add(0 _
                                     , OleRdr("CLIENT_NAME_COMPANY") _
                                     , OleRdr("MIJI_OLD") _
                                     , OleRdr("MIJI_NEW") _
                                     , OleRdr("CLIENT_ID") _
                                     )
                    End While

                    OleRdr.Close()

                    fGrid.DataSource = tbl
                    ' Places the cursor on the first data row in column 3, the only editable
                    ' column.
                    fGrid.Row = 1
                    fGrid.Col = 3

                    ' Run again after binding, so the headers, alignment, edit rights, widths and
                    ' number formats apply to the columns that now come from tbl.
                    InitGrid()

                Case -1 '오류
                    OleRdr.Close()
                    MessageBox.Show("업체 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    OleRdr.Close()
                    MessageBox.Show("업체 정보 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
        Catch ex As Exception
            MessageBox.Show("업체 정보 검색이 검색이 실패하였습니다.", "검색 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub fGrid_AfterEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fGrid.AfterEdit
        ' Compares the stored amount with the edited one. For example, changing 100 to 150 checks
        ' the row, and typing 100 back unchecks it. Column 0 and "CHK" name the same column.
        If fGrid.Item(e.Row, "MIJI_OLD") <> fGrid.Item(e.Row, "MIJI_NEW") Then
            fGrid.Item(e.Row, 0) = 1
        Else
            fGrid.Item(e.Row, "CHK") = 0
        End If
    End Sub

    Private Sub fGrid_ValidateEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fGrid.ValidateEdit
        If fGrid.Cols(e.Col).Name = "MIJI_NEW" Then
            ' Writes the editor's text into MIJI_NEW during validation, so the new value is
            ' already in the cell when AfterEdit compares it.
            fGrid.Item(e.Row, "MIJI_NEW") = fGrid.Editor.Text
        End If
    End Sub

    Private Sub InitGrid()

        fGrid(0, 0) = "확인"
        fGrid(0, 1) = "업체명"
        fGrid(0, 2) = "변경전"
        fGrid(0, 3) = "변경후"

        fGrid(0, 4) = "업체코드"

        fGrid.Cols(0).TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols(1).TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols(2).TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols(3).TextAlignFixed = TextAlignEnum.CenterCenter
        fGrid.Cols(4).TextAlignFixed = TextAlignEnum.CenterCenter

        fGrid.Cols(0).AllowEditing = False
        fGrid.Cols(1).AllowEditing = False
        fGrid.Cols(2).AllowEditing = False
        ' Only the new amount can be edited. The check column is set by code alone, and the hidden
        ' column 4 supplies the client id when saving.
        fGrid.Cols(3).AllowEditing = True
        fGrid.Cols(4).Visible = False

        fGrid.Cols(1).Width = 260
        fGrid.Cols(2).Width = 100
        fGrid.Cols(3).Width = 100

        ' "N0" shows whole numbers with group separators, matching the DECIMAL(18,0) used when
        ' saving.
        fGrid.Cols(2).Format = "N0"
        fGrid.Cols(3).Format = "N0"

        fGrid.SelectionMode = SelectionModeEnum.Row
    End Sub


    ' 기초 미지급을 저장한다.
    Private Sub btnSave_Click( _
                    ByVal sender As System.Object _
                    , ByVal e As System.EventArgs _
                ) Handles btnSave.Click

        '----------------------------------------------------
        ' 기초 미지급 수정
        ' 이전에 입력한 기초금액을  UPDATE !!
        '----------------------------------------------------
        Dim msg As String = "기초 미지급금을 변경하면 거래 업체들의 현재 미지급금이 변경됩니다." & vbCrLf & vbCrLf
        msg &= "가능하면 프로그램 설치 후 최초에 한번만 입력하기를 권장합니다." & vbCrLf & vbCrLf
        msg &= "변경한 미지급금을 저장하시겠습니까?"

        ' Cancel is the default button, so pressing Enter leaves the data untouched.
        Dim bRet As DialogResult = _
            MessageBox.Show(msg, _
                            "저장 확인", _
                            MessageBoxButtons.OKCancel, _
                            MessageBoxIcon.Exclamation, _
                            MessageBoxDefaultButton.Button2 _
            )

        If bRet = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        SaveBaseMiji()
    End Sub

    Private Sub SaveBaseMiji()
        Dim i As Integer

        ' Starts at 1 to skip the header row. Each checked row is sent as its own batch, so rows
        ' saved before a failure keep their changes.
        For i = 1 To fGrid.Rows.Count - 1

            If fGrid(i, 0) = 0 Then Continue For

            Dim sQry As String

            sQry = ""
            sQry &= "DECLARE @CLIENT_ID         INT;                                   " & vbCrLf
            sQry &= "DECLARE @NEW_MONEY_BASE    DECIMAL(18,0);                         " & vbCrLf
            sQry &= "DECLARE @OLD_MONEY_BASE    DECIMAL(18,0);                         " & vbCrLf
            sQry &= "DECLARE @CURRENT_MONEY     DECIMAL(18,0);                         " & vbCrLf
            ' The client id comes from hidden column 4, and the new base comes from column 3.
            sQry &= "SET @CLIENT_ID   =  " & fGrid(i, 4) & ";      --거래처ID 변수  " & vbCrLf
            sQry &= "SET    @NEW_MONEY_BASE = " & fGrid(i, 3) & ";   " & vbCrLf
            ' Both the old base and the current balance are read into variables before either
            ' UPDATE runs, so the later UPDATE of TBL_BASE_MIJI cannot change the difference used
            ' here.
            sQry &= "SET    @OLD_MONEY_BASE = (                          " & vbCrLf
            sQry &= "           SELECT                                   " & vbCrLf
            sQry &= "               ISNULL( MIJI  , 0 )                  " & vbCrLf
            sQry &= "           FROM                                     " & vbCrLf
            sQry &= "               TBL_BASE_MIJI                        " & vbCrLf
            sQry &= "           WHERE                                    " & vbCrLf
            sQry &= "               CLIENT_ID = @CLIENT_ID               " & vbCrLf
            sQry &= "       );                                           " & vbCrLf

            sQry &= "SET    @CURRENT_MONEY = (                           " & vbCrLf
            sQry &= "           SELECT                                   " & vbCrLf
            sQry &= "               ISNULL( MIJI  , 0 )                  " & vbCrLf
            sQry &= "           FROM                                     " & vbCrLf
            sQry &= "               TBL_CURRENT_MIJI                     " & vbCrLf
            sQry &= "           WHERE                                    " & vbCrLf
            sQry &= "               CLIENT_ID = @CLIENT_ID               " & vbCrLf
            sQry &= "       );                                           " & vbCrLf

            sQry &= "/* 현재미지급에 적용을 먼저 해주어야 함.   */                                      " & vbCrLf
            sQry &= "UPDATE TBL_CURRENT_MIJI                                                        " & vbCrLf
            sQry &= "    SET                                                                        " & vbCrLf
            ' Example: a current balance of 500, an old base of 100 and a new base of 300 give
            ' (500 - 100) + 300 = 700. Transactions recorded after the opening balance keep their
            ' effect. If the client has no TBL_CURRENT_MIJI row, the WHERE clause matches nothing
            ' and only the base is changed.
            sQry &= "         MIJI       = (@CURRENT_MONEY - @OLD_MONEY_BASE ) + @NEW_MONEY_BASE    " & vbCrLf
            sQry &= "WHERE                                            " & vbCrLf
            sQry &= "         CLIENT_ID  = @CLIENT_ID;                " & vbCrLf

            sQry &= "/* 현재미지급에 적용을 먼저 해주어야 함.   */                                      " & vbCrLf
            sQry &= "                                                 " & vbCrLf
            sQry &= "/* 기초 미지급에 적용  */                                      " & vbCrLf
            sQry &= "UPDATE TBL_BASE_MIJI                             " & vbCrLf
            sQry &= "    SET                                          " & vbCrLf
            sQry &= "         MIJI       = @NEW_MONEY_BASE            " & vbCrLf
            sQry &= "WHERE                                            " & vbCrLf
            sQry &= "         CLIENT_ID  = @CLIENT_ID;                " & vbCrLf
            sQry &= "/* 기초미지급 변경 끝 */                            " & vbCrLf

            Debug.Print(sQry)

            Try
                ' Only code 0 counts as success. On -1 nothing is changed, so the row stays
                ' checked and is sent again on the next save.
                Select Case RunQryUpdate(sQry)
                    Case -1

                    Case 0
                        ' Clearing the check and copying the new amount into the old column makes
                        ' the grid match the database. Later edits then compare against the saved
                        ' value, and a repeated save skips this row.
                        fGrid(i, 0) = 0
                        fGrid(i, 2) = fGrid(i, 3)

                    Case 3 '자료길이 초과
                        MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다.")

                End Select
            Catch ex As Exception
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                ' Stops at the first exception. Rows after this one stay checked and unsaved,
                ' while rows already saved are not rolled back.
                Exit For
            End Try

        Next

    End Sub

End Class
