''' <summary>
''' Provides shared helpers for Windows Forms screens: finding an open form by its Name, focus
''' colouring, drawing boxes, lines and text on a print page, month stepping and first or last day
''' of a month from a DateTimePicker or a date string, clearing a grid row, opening the unit price
''' reminder dialog, and clipboard text. The print helpers draw on the Graphics of the
''' PrintPageEventArgs they are given, so they belong inside a PrintPage handler. Most date helpers
''' return a 1900 default when their conversion throws.
''' </summary>
Module modFormFunction
    Public Function IsOpenedSdiForm(ByVal fNm As String) As Boolean
        Dim wform As Object
        IsOpenedSdiForm = False
        ' wform is Object, so Name is looked up late bound at run time; the first match returns
        ' True, and no open forms leaves False.
        For Each wform In Application.OpenForms
            If wform.Name = fNm Then
                IsOpenedSdiForm = True
                Exit For
            End If
            IsOpenedSdiForm = False
        Next
    End Function

    Public Function IsOpenedMdiClientForm(ByVal fNm As String, ByRef ParentsForm As System.Windows.Forms.Form) As Boolean
        IsOpenedMdiClientForm = False
        ' Only the direct MDI children of the given parent are searched.
        For Each wform As Form In ParentsForm.MdiChildren
            If wform.Name = fNm Then
                IsOpenedMdiClientForm = True
                Exit For
            End If
            IsOpenedMdiClientForm = False
        Next
    End Function
    Public Sub ColorGotFocus(ByRef obj As Object)
        ' obj is late bound, so any control with a BackColor property works here.
        obj.BackColor = Color.Cyan
    End Sub
    Public Sub ColorLostFocus(ByRef obj As Object)
        obj.BackColor = Color.White
    End Sub
    Public Sub BoxOut(x1&, y1&, width&, height&, thick&, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        thick -= 1

        If thick < 0 Then
            thick = 0
        End If
        Dim counter&
        ' Each pass insets the rectangle by one unit per side: thick 3 becomes 2, giving
        ' rectangles at offsets 0, 1 and 2 with widths width, width-2 and width-4; thick 0 or
        ' below draws one.
        For counter = 0 To thick
            e.Graphics.DrawRectangle(System.Drawing.Pens.Black, x1 + counter, y1 + counter, width - counter * 2, height - counter * 2)
            Debug.Print(counter.ToString)
        Next
    End Sub
    Public Sub LineOut(x1&, y1&, x2&, y2&, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        e.Graphics.DrawLine(System.Drawing.Pens.Black, x1, y1, x2, y2)
    End Sub

    Public Sub textOut(str As String, x&, y&, sz&, fnt As Font, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        e.Graphics.DrawString(str, fnt, Brushes.Black, x, y)
    End Sub
    Public Function GetPrintStringSize(str As String, fnt As Font, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As System.Drawing.SizeF
        Return e.Graphics.MeasureString(str, fnt)
    End Function
    Public Function MovePrevMonth(ByRef dt As System.Windows.Forms.DateTimePicker) As Date
        MovePrevMonth = CDate("1900-01-01")
        Try
            ' DateAdd clamps to the month's last day, so 31 March gives 29 February in a leap
            ' year; the result goes through a string back to Date.
            MovePrevMonth = DateAdd(DateInterval.Month, -1, dt.Value).ToString
        Catch ex As Exception
        End Try
    End Function
    Public Function MoveNextMonth(ByRef dt As System.Windows.Forms.DateTimePicker) As Date
        MoveNextMonth = CDate("1900-01-01")
        Try
            MoveNextMonth = DateAdd(DateInterval.Month, 1, dt.Value).ToString
        Catch ex As Exception
        End Try
    End Function
    Public Function DateFirstDay(ByRef dt As System.Windows.Forms.DateTimePicker) As Date
        DateFirstDay = CDate("1900-01-01")
        Try
            ' The day is forced to 01, so 17 March 2024 gives "2024-03-01", which is converted to
            ' Date.
            DateFirstDay = Format(dt.Value, "yyyy-MM-01")
        Catch ex As Exception
            Debug.Print(ex.Message.ToString)
        End Try
    End Function
    Public Function DateLastDay(ByRef dt As System.Windows.Forms.DateTimePicker) As Date
        DateLastDay = CDate("1900-01-31")
        Try
            ' Moves to the first of the next month, then back one day: 15 January 2024 becomes 1
            ' February, then 31 January.
            DateLastDay = DateAdd(DateInterval.Day, -1, CDate(DateAdd(DateInterval.Month, 1,
                dt.Value).ToString("yyyy-MM-01")))
        Catch ex As Exception
            Debug.Print(ex.Message.ToString)
        End Try
    End Function
    Public Function DateFirstDayOfString(ByVal vdt As String) As String
        DateFirstDayOfString = "1900-01-01"
        Try
            ' Assumes a "yyyy-MM" prefix: "2024-03-17" gives "2024-03-01".
            DateFirstDayOfString = Microsoft.VisualBasic.Left(vdt, 7) & "-01"
        Catch ex As Exception
            Debug.Print(ex.Message.ToString)
        End Try
    End Function
    Public Function DateLastDayOfString(ByVal vdt As String) As String
        Dim v As Date
        ' This conversion sits outside the Try, so a string that cannot be read as a date throws
        ' to the caller.
        v = CDate(vdt)
        DateLastDayOfString = "1900-01-31"
        Try
            Dim v1 As Date
            v1 = DateAdd(DateInterval.Month, 1, v)
            ' "2024-02-10" becomes 10 March, then 1 March, then 29 February.
            v1 = DateAdd(DateInterval.Day, -1, CDate(v1.ToString("yyyy-MM-01")))
            ' The result uses the yyyy-MM-dd form of the default, whatever the current culture.
            DateLastDayOfString = v1.ToString("yyyy-MM-dd")
        Catch ex As Exception
            Debug.Print(ex.Message.ToString)
        End Try
    End Function
    Public Sub InitSlipGridRow(ByRef grd As C1.Win.C1FlexGrid.C1FlexGrid, r As Integer)
        ' Row 0 and negative indexes are left untouched.
        If r <= 0 Then
            Exit Sub
        End If
        grd.Rows(r).Clear(C1.Win.C1FlexGrid.ClearFlags.All)
    End Sub
    Public Sub RemindPrice(ByVal Sliptype As modGlobalVal.enumSlipTypeCode, _
                   ByVal CompCode As String,
                   ByVal CompName As String,
                   ByVal GdsCode As String,
                   ByVal GdsName As String)

        ' The shared values are set after both Init calls so those calls do not reset them;
        ' ShowDialog then blocks until the dialog closes.
        formSendSlipType = Sliptype
        InitReciveValue()
        InitSendValue()
        SendValue1 = CompCode
        SendValue2 = CompName
        SendValue3 = GdsCode
        SendValue4 = GdsName
        fmRemindUnitPrice.ShowDialog()
    End Sub
    Public Sub ClipboardSet(ByVal txt As String)
        ' SetText throws on an empty string, so empty or whitespace-only text is not copied.
        If txt.Trim = "" Then
            Exit Sub
        End If
        My.Computer.Clipboard.SetText(txt.Trim, TextDataFormat.Text)
    End Sub
    Public Function ClipboardGet() As String
        ClipboardGet = My.Computer.Clipboard.GetText(TextDataFormat.Text)
    End Function
End Module
