''' <summary>
''' Draws report elements onto the page graphics of a PrintPageEventArgs: single lines, rectangles
''' with selectable sides, a 1D barcode, a QR code and text cells. Most routines take two corner
''' points, the first as top-left and the second as bottom-right. Draw2DBarcode instead takes a
''' top-left point plus a width and height. DrawTextString calls DrawBox to frame the cell first, so
''' one call renders a bordered text cell. Each routine creates its own pen, font or barcode objects
''' and catches exceptions without reporting them, so a failing element is simply not drawn.
''' </summary>
Module modDrawFunc

    ''' <summary>
    ''' 보고서에 라인 그리기
    ''' </summary>
    ''' <param name="xyArrayPos1"></param>
    ''' <param name="xyArrayPos2"></param>
    ''' <param name="tPenColor"></param>
    ''' <param name="tPenWidth"></param>
    ''' <remarks></remarks>
    Public Sub DrawLine(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal xyArrayPos1 As Point, ByVal xyArrayPos2 As Point, ByVal tPenColor As Color, ByVal tPenWidth As Single, ByVal tPenDash As Boolean)
        ' 라인을 그림 : 사용법 : DrawLine(e, cell.xypos1, cell.xypos2, Color.Black, 1, False)
        Try
            ' The pen is solid unless tPenDash is True, in which case it is dotted; it serves this
            ' one line only.
            Dim vPen As Pen = New Pen(tPenColor, tPenWidth)
            If tPenDash = True Then
                vPen.DashStyle = Drawing2D.DashStyle.Dot

            End If
            e.Graphics.DrawLine(vPen, xyArrayPos1.X, xyArrayPos1.Y, xyArrayPos2.X, xyArrayPos2.Y)
            vPen.Dispose()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Each of the four flags enables one side of the rectangle spanned by the two corners,
    ''' independently of the others; with all flags False the pen is created and disposed but
    ''' nothing is drawn.
    ''' </summary>
    Public Sub DrawBox(e As System.Drawing.Printing.PrintPageEventArgs, ByVal xyArrayPos1 As Point, ByVal xyArrayPos2 As Point, ByVal tPenColor As Color, ByVal tPenWidth As Single, ByVal tPenDash As Boolean, ByVal tVisibleTop As Boolean, ByVal tVisibleBottom As Boolean, ByVal tVisibleLeft As Boolean, ByVal tVisibleRight As Boolean)
        Try
            Dim vPen As New Pen(tPenColor, tPenWidth)
            ' A dashed box pen also gets round caps, unlike the dotted pen in DrawLine.
            If tPenDash = True Then
                vPen.DashStyle = Drawing2D.DashStyle.Dot
                vPen.StartCap = Drawing2D.LineCap.Round
                vPen.EndCap = Drawing2D.LineCap.Round
            End If
            ' Sides are drawn in the order top, right, left, bottom, each using only the X or Y of
            ' the corners it needs.
            If tVisibleTop = True Then ' 윗쪽라인 
                e.Graphics.DrawLine(vPen, xyArrayPos1.X, xyArrayPos1.Y, xyArrayPos2.X, xyArrayPos1.Y)
            End If
            If tVisibleRight = True Then  ' 우측 라인 
                e.Graphics.DrawLine(vPen, xyArrayPos2.X, xyArrayPos1.Y, xyArrayPos2.X, xyArrayPos2.Y)
            End If
            If tVisibleLeft = True Then  ' 좌측라인 
                e.Graphics.DrawLine(vPen, xyArrayPos1.X, xyArrayPos1.Y, xyArrayPos1.X, xyArrayPos2.Y)  ' 인쇄영역 좌측
            End If
            If tVisibleBottom = True Then ' 아래쪽 라인 
                e.Graphics.DrawLine(vPen, xyArrayPos1.X, xyArrayPos2.Y, xyArrayPos2.X, xyArrayPos2.Y)   ' 인쇄영역 아래
            End If
            vPen.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Worked example: xyPos1 (100,200), xyPos2 (300,240) and an 8-character code give PosX 130,
    ''' width 170 and height 38.
    ''' </summary>
    Public Sub Draw1DBarcode(e As System.Drawing.Printing.PrintPageEventArgs, ByVal xyPos1 As Point, ByVal xyPos2 As Point, ByVal barCode As String, ByVal ViewBarcodeString As Boolean)
        Dim vBarCode As C1.Win.C1BarCode.C1BarCode = New C1.Win.C1BarCode.C1BarCode

        Try
            vBarCode.Text = barCode
            vBarCode.CodeType = CType(2, C1.Win.C1BarCode.CodeTypeEnum)
            vBarCode.ShowText = True
            Dim PosX As Integer
            ' Codes of 9 characters or fewer are shifted 30 units right, which also narrows the
            ' image by 30, because the right edge stays at xyPos2.X.
            If barCode.Length > 9 Then
                PosX = xyPos1.X
            Else
                PosX = xyPos1.X + 30
            End If

            Dim posY As Integer = xyPos1.Y
            Dim width As Integer = xyPos2.X - PosX
            ' The height stops 2 units short of xyPos2.Y.
            Dim height As Integer = xyPos2.Y - (posY + 2)

            Dim rImageRect As New Rectangle(PosX, posY, width, height)
            ' Using disposes the generated image right after drawing, and the Finally block
            ' disposes the barcode object even when drawing fails.
            Using barImage As Image = vBarCode.Image
                e.Graphics.DrawImage(barImage, rImageRect)
            End Using
        Catch ex As Exception

        Finally
            vBarCode.Dispose()
        End Try
    End Sub

    Public Sub Draw2DBarcode(e As System.Drawing.Printing.PrintPageEventArgs, ByVal xyPos1 As Point, ByVal width As Integer, ByVal height As Integer, ByVal barCode As String, ByVal ViewBarcodeString As Boolean)
        Dim vBarCode As New C1.Win.C1BarCode.C1QRCode


        Try
            vBarCode.Text = barCode
            ' The QR image is stretched to exactly width by height, whatever its own aspect ratio.
            Dim rImageRect As New Rectangle(xyPos1.X, xyPos1.Y, width, height)
            e.Graphics.DrawImage(vBarCode.Image, rImageRect)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub DrawTextString(e As System.Drawing.Printing.PrintPageEventArgs, ByVal xyArrayPos1 As Point, ByVal xyArrayPos2 As Point, ByVal txtStr As String _
                              , ByVal txtFontName As String, ByVal txtFontColor As Color, ByVal txtFontSize As Single _
                              , ByVal txtFontStyle As System.Drawing.FontStyle, ByVal txtAligment As System.Drawing.ContentAlignment _
                              , ByVal isDrawBox As Boolean _
                              , ByVal tPenColor As Color, ByVal DrawPenWidth As Single, ByVal tPenDash As Boolean _
                              , ByVal tVisibleTop As Boolean, ByVal tVisibleBottom As Boolean _
                              , ByVal tVisibleLeft As Boolean, ByVal tVisibleRight As Boolean, txtDrawVertial As Boolean)

        Try
            If isDrawBox = True Then
                ' A pen width below 1 is raised to 1, and only for the frame.
                If DrawPenWidth < 1 Then DrawPenWidth = 1
                DrawBox(e, xyArrayPos1, xyArrayPos2, tPenColor, DrawPenWidth, tPenDash, tVisibleTop, tVisibleBottom, tVisibleLeft, tVisibleRight)
            End If
        Catch ex As Exception

        End Try

        ' With null or empty text, only the frame (if requested) is drawn, and the method returns
        ' before any font or brush exists.
        If String.IsNullOrEmpty(txtStr) Then Exit Sub

        Dim itemFont As Font = Nothing
        Dim TextBoxBrush As SolidBrush = Nothing
        Dim sf As StringFormat = Nothing
        Try
            itemFont = New Font(txtFontName, txtFontSize, txtFontStyle)
            TextBoxBrush = New SolidBrush(txtFontColor)
            ' The bounding box spans the two corners; for example, (10,20) and (110,50) give a box
            ' 100 wide and 30 high at (10,20).
            Dim txtBound As Rectangle = New Rectangle(New Point(xyArrayPos1.X, xyArrayPos1.Y), New Size(xyArrayPos2.X - xyArrayPos1.X, xyArrayPos2.Y - xyArrayPos1.Y))
            sf = New StringFormat(StringFormatFlags.NoClip)

            '"Vertical Writing"
            If txtDrawVertial = True Then
                ' With txtDrawVertial, the text runs vertically inside the same bounding box.
                sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionVertical
            End If
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.FitBlackBox ' 정확한 문자 길이 체크
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoClip         ' text가 bounding box 넘어가도 표현
            Dim vStringSize As New Drawing.SizeF
            ' The width is measured once as a single unformatted line. If it is wider than the
            ' box, the font is replaced once by one 3 points smaller, for example 10 becomes 7,
            ' with no second check. A size of 3 or less makes the new font size invalid, so the
            ' exception is caught and no text is drawn.
            vStringSize = e.Graphics.MeasureString(txtStr, itemFont)
            If vStringSize.Width > txtBound.Width Then
                itemFont.Dispose()
                itemFont = Nothing
                itemFont = New Drawing.Font(txtFontName, txtFontSize - 3, txtFontStyle)
            End If

            ' The vertical part of the alignment (Top, Middle, Bottom) maps to LineAlignment Near,
            ' Center or Far, and the horizontal part (Left, Center, Right) maps to Alignment the
            ' same way.
            Select Case txtAligment
                Case ContentAlignment.BottomCenter
                    sf.LineAlignment = StringAlignment.Far
                    sf.Alignment = StringAlignment.Center
                Case ContentAlignment.BottomLeft
                    sf.LineAlignment = StringAlignment.Far
                    sf.Alignment = StringAlignment.Near
                Case ContentAlignment.BottomRight
                    sf.LineAlignment = StringAlignment.Far
                    sf.Alignment = StringAlignment.Far
                Case ContentAlignment.MiddleCenter
                    sf.LineAlignment = StringAlignment.Center
                    sf.Alignment = StringAlignment.Center
                Case ContentAlignment.MiddleLeft
                    sf.LineAlignment = StringAlignment.Center
                    sf.Alignment = StringAlignment.Near
                Case ContentAlignment.MiddleRight
                    sf.LineAlignment = StringAlignment.Center
                    sf.Alignment = StringAlignment.Far
                Case ContentAlignment.TopCenter
                    sf.LineAlignment = StringAlignment.Near
                    sf.Alignment = StringAlignment.Center
                Case ContentAlignment.TopLeft
                    sf.LineAlignment = StringAlignment.Near
                    sf.Alignment = StringAlignment.Near
                Case ContentAlignment.TopRight
                    sf.LineAlignment = StringAlignment.Near
                    sf.Alignment = StringAlignment.Far
            End Select

            e.Graphics.DrawString(txtStr, itemFont, TextBoxBrush, txtBound, sf)

        Catch ex As Exception

        Finally
            ' Only objects that were actually created are disposed; if the font was shrunk, the
            ' original was already disposed when it was replaced.
            If itemFont IsNot Nothing Then itemFont.Dispose()
            If TextBoxBrush IsNot Nothing Then TextBoxBrush.Dispose()
            If sf IsNot Nothing Then sf.Dispose()
        End Try

    End Sub


End Module
