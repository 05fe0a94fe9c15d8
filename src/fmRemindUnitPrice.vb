' Shows the previous trade unit prices for a partner and item passed in through SendValue1 to
' SendValue4, and hands a chosen price back in ReciveValue1. Load fills the labels, sets the
' adapter connection, then adjusts the title and columns by formSendSlipType before calling
' LoadDataToGrid. Button1 stores the current row's "단가"; btnExit stores an empty string; both
' dispose the form.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Public Class fmRemindUnitPrice
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ReciveValue1 = ""
        Me.Dispose()
    End Sub

    Private Sub fmRemindUnitPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim mDesktopRect As System.Drawing.Rectangle = Screen.FromControl(Me).WorkingArea
        ' Starts the form at the horizontal middle of the working area, e.g. width 1920 gives Left
        ' 960.
        Me.Left = mDesktopRect.Width / 2

        lbl업체코드.Text = SendValue1
        lbl업체명.Text = SendValue2

        lbl품목코드.Text = SendValue3
        lbl품명.Text = SendValue4

        '2. 데이터 가져오기
        이전거래단가조회TableAdapter.ClearBeforeFill = True
        이전거래단가조회TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString


        ' Only these two slip types are handled; any other keeps the default title and columns.
        Select Case formSendSlipType
            Case enumSlipTypeCode.SLIP_TYPE_MECH
                Me.Text = "매출전표 이전 거래 단가"

            Case enumSlipTypeCode.SLIP_TYPE_NORRAVIA
                Me.Text = "매입전표(구매) 이전 거래 단가"
                C1FlexGrid1.Cols("출력비고").Visible = False
                C1FlexGrid1.Cols("거래량").Format = "N0"
                C1FlexGrid1.Cols("단가").Format = "N0"

        End Select
        LoadDataToGrid()

    End Sub
    Private Sub LoadDataToGrid()

        ' For any other slip type no fill query runs.
        Select Case formSendSlipType
            Case enumSlipTypeCode.SLIP_TYPE_MECH
                이전거래단가조회TableAdapter.FillBy매출(LightERPDataSet.이전거래단가조회, SendValue1, SendValue3)
            Case enumSlipTypeCode.SLIP_TYPE_NORRAVIA
                이전거래단가조회TableAdapter.FillBy매입(LightERPDataSet.이전거래단가조회, SendValue1, SendValue3)
        End Select

        C1FlexGrid1.AutoSizeCols()

        ' Row 0 is the header, so a count above 1 means at least one data row.
        If C1FlexGrid1.Rows.Count > 1 Then
            GridNumbering(C1FlexGrid1)
            C1FlexGrid1.Row = 1
            C1FlexGrid1.Col = 1
        Else
            btnExit.Focus()
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Below 1 means no data row is current, so an empty price is returned.
        If C1FlexGrid1.Row < 1 Then
            ReciveValue1 = ""
        Else
            ReciveValue1 = C1FlexGrid1(C1FlexGrid1.Row, "단가").ToString
        End If
        Debug.Print("가져오기 코드 동작 여부")
        Me.Dispose()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show("DDD")
    End Sub
End Class
