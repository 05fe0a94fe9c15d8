' Prints the supply company's number, name, owner, address, conditions, type, phone and fax onto
' two halves of a slip page: one half is anchored at s1LIne and the other at s2Line. The drawing
' method takes the page event's graphics context and reads only class-level fields, so those
' fields must be loaded before a page is printed. Every text box is built from two xyArray points
' and handed to DrawTextString.
Imports C1.C1Excel
Imports System.Drawing.Printing
Partial Public Class fmPrtPreviewSlipNorravia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has the shape of a PrintPage handler. The top half is drawn with LineColorTop and the bottom
    ''' half with LineColorBottom, using identical offsets, so both copies line up. Rows sit 18, 23,
    ''' 28 and 33 units below each half's base line, and each box is LineHeight tall. For example,
    ''' with s1LIne = 100 the name row spans y 123 to 123 + LineHeight.
    ''' </summary>
    Private Sub DrawSupplyCompanyInformationHalf(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Supply company information
        DrawTextString(e, xyArray(95 + leftMargen, s1LIne + 18), xyArray(((MaxX - 10) + leftMargen), s1LIne + 18 + LineHeight), CMNUM.ToString, "굴림체", _
                       TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, False, LineColorTop, 1.0F, False, True, True, True, True, False)
        ' Name and owner share the +23 row. The name box ends at MaxX-35 and the owner box starts
        ' at MaxX-28, which leaves a 7-unit gap. Widening either box means moving the other one.
        DrawTextString(e, xyArray(96 + leftMargen, s1LIne + 23), xyArray(((MaxX - 35) + leftMargen), s1LIne + 23 + LineHeight), CMNAME.ToString, "굴림체", _
                       TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, False, LineColorTop, 1.0F, False, True, True, True, True, False)
        DrawTextString(e, xyArray(((MaxX - 28) + leftMargen), s1LIne + 23), xyArray(((MaxX - 10) + leftMargen), s1LIne + 23 + LineHeight), CMOWNER.ToString, "굴림체", _
                       TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorTop, 1.0F, False, True, True, True, True, False)
        ' The address box runs the full width from 96 to MaxX-10, with leftMargen added to both
        ' ends.
        DrawTextString(e, xyArray(96 + leftMargen, s1LIne + 28), xyArray(((MaxX - 10) + leftMargen), s1LIne + 28 + LineHeight), CMADDR.ToString, "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorTop, 1.0F, False, True, True, True, True, False)
        ' Conditions and type share the last row. The conditions box ends at MaxX-50 and the type
        ' box begins at MaxX-44, a 6-unit gap. Its left edge is 95, matching the number row rather
        ' than the 96 used by the name and address.
        DrawTextString(e, xyArray(95 + leftMargen, s1LIne + 33), xyArray(((MaxX - 50) + leftMargen), s1LIne + 33 + LineHeight), CMCONDITIONS.ToString, "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorTop, 1.0F, False, True, True, True, True, False)
        DrawTextString(e, xyArray(((MaxX - 44) + leftMargen), s1LIne + 33), xyArray(((MaxX - 10) + leftMargen), s1LIne + 33 + LineHeight), CMTYPE.ToString, "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorTop, 1.0F, False, True, True, True, True, False)
        ' Repeats the six top-half calls exactly, changing only the base line to s2Line and the
        ' color to LineColorBottom. Any layout change above must be mirrored here, or the two
        ' halves will differ.
        DrawTextString(e, xyArray(95 + leftMargen, s2Line + 18), xyArray(((MaxX - 10) + leftMargen), s2Line + 18 + LineHeight), CMNUM.ToString, "굴림체", _
                       TextColor, fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, False, LineColorBottom, 1.0F, False, True, True, True, True, False)
        DrawTextString(e, xyArray(96 + leftMargen, s2Line + 23), xyArray(((MaxX - 35) + leftMargen), s2Line + 23 + LineHeight), CMNAME.ToString, "굴림체", _
                       TextColor, fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, False, LineColorBottom, 1.0F, False, True, True, True, True, False)
        DrawTextString(e, xyArray(((MaxX - 28) + leftMargen), s2Line + 23), xyArray(((MaxX - 10) + leftMargen), s2Line + 23 + LineHeight), CMOWNER.ToString, "굴림체", _
                       TextColor, fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorBottom, 1.0F, False, True, True, True, True, False)
        DrawTextString(e, xyArray(96 + leftMargen, s2Line + 28), xyArray(((MaxX - 10) + leftMargen), s2Line + 28 + LineHeight), CMADDR.ToString, "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorBottom, 1.0F, False, True, True, True, True, False)
        DrawTextString(e, xyArray(95 + leftMargen, s2Line + 33), xyArray(((MaxX - 50) + leftMargen), s2Line + 33 + LineHeight), CMCONDITIONS.ToString, "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorBottom, 1.0F, False, True, True, True, True, False)
        DrawTextString(e, xyArray(((MaxX - 44) + leftMargen), s2Line + 33), xyArray(((MaxX - 10) + leftMargen), s2Line + 33 + LineHeight), CMTYPE.ToString, "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorBottom, 1.0F, False, True, True, True, True, False)
        ' The phone and fax boxes use absolute x values of 115 to 142 with no leftMargen, so they
        ' do not shift when the margin changes. IIf produces an empty string when the value is
        ' empty, so a bare label is never printed. Both halves use LineColorBottom and a 2.0
        ' width.
        DrawTextString(e, xyArray(115, s1LIne + 10), xyArray(142, s1LIne + 14), IIf(CMTEL.ToString = "", "", "전화: " & CMTEL.ToString), "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorBottom, 2.0, False, True, True, True, True, False)
        ' The fax box starts 3 units below the phone box but is 4 units tall, so the two boxes
        ' overlap by one unit.
        DrawTextString(e, xyArray(115, s1LIne + 13), xyArray(142, s1LIne + 17), IIf(CMFAX.ToString = "", "", "팩스: " & CMFAX.ToString), "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorBottom, 2.0, False, True, True, True, True, False)
        ' Bottom-half copies of the phone and fax lines, offset from s2Line by the same +10 and
        ' +13 as the top half.
        DrawTextString(e, xyArray(115, s2Line + 10), xyArray(142, s2Line + 14), IIf(CMTEL.ToString = "", "", "전화: " & CMTEL.ToString), "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorBottom, 2.0, False, True, True, True, True, False)
        DrawTextString(e, xyArray(115, s2Line + 13), xyArray(142, s2Line + 17), IIf(CMFAX.ToString = "", "", "팩스: " & CMFAX.ToString), "굴림체", _
                       TextColor, fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorBottom, 2.0, False, True, True, True, True, False)

    End Sub

End Class
