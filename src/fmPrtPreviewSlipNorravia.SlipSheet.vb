' Draws a two-copy purchase transaction statement onto one printed page through the modDrawFunc
' helpers. It reads layout fields of the form (s1Line, s2Line, MaxX, LineHeight, ListLineCnt,
' fontSizeContentText) and its colours (LineColorTop, LineColorBottom, TextColor). The top copy,
' anchored at s1Line, carries the supplier's-copy label, and the bottom copy, anchored at s2Line,
' carries the recipient's-copy label. Otherwise the two copies use the same offsets. Each copy is
' a header grid of party and amount fields, an item table whose row count follows ListLineCnt, a
' subtotal row and a remarks strip. Every value cell is passed empty text, so this routine
' supplies captions but no data.
Partial Public Class fmPrtPreviewSlipNorravia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its parameters match the PrintPage event of a PrintDocument, and all drawing goes through e,
    ''' so it needs the event args of a page being printed or previewed; sender is never read. Each
    ''' cell is given as two xyArray points, indexed by column and then row, with rows offset from
    ''' s1Line or s2Line. e.HasMorePages is never set here, so nothing in this method asks for
    ''' another page. The two copies are separate runs of near-identical calls, not a loop over one
    ''' template, so a layout change must be made in both.
    ''' </summary>
    Private Sub DrawSlipSheetHalf(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The title, "(purchase) transaction statement", is bottom-centred over columns 50 to
        ' MaxX-50, which puts it on the midline MaxX/2. For example, MaxX 190 gives columns 50 to
        ' 140 around column 95. It is drawn at size 20, underlined and bold, in this copy's
        ' LineColorTop.
        Call modDrawFunc.DrawTextString(e, xyArray(50, (s1Line + 2)), xyArray(MaxX - 50, (s1Line + 11)), "(매입)거 래 명 세 표", "굴림체", LineColorTop, 20, _
           FontStyle.Underline Or FontStyle.Bold, ContentAlignment.BottomCenter, False, LineColorTop, 2, False, True, True, True, True, False)

        ' The "(supplier's copy)" label fills the 40 columns from MaxX-50 to MaxX-10, starting
        ' where the title's span ends. Its rows, +6 to +6+LineHeight, overlap the lower part of
        ' the title's rows +2 to +11, so it sits beside the title rather than above it. This label
        ' and the colour are the only things that tell the top copy from the bottom one.
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 50, (s1Line + 6)), xyArray(MaxX - 10, (s1Line + 6 + LineHeight)), "(공급자 보관용)", "굴림체", LineColorTop, 10, _
           FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorTop, 2, False, True, True, True, True, False)

        ' The date and number captions are right-aligned in columns 10 to 25 (10+14+1). They sit
        ' on rows +9 to +13 and +13 to +17, which meet without overlapping. They use
        ' fontSizeContentText + 1, one step above the grid captions.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 9)), xyArray(10 + 14 + 1, (s1Line + 13)), "거래일 :", "굴림체", LineColorTop, fontSizeContentText + 1, _
            FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorTop, 2, False, True, True, True, True, False)

        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 13)), xyArray(10 + 14 + 1, (s1Line + 17)), "번  호 :", "굴림체", LineColorTop, fontSizeContentText + 1, _
            FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorTop, 2, False, True, True, True, True, False)

        ' This is the outer frame of the header grid, from column 10 to MaxX-10 and from row +18
        ' down to the bottom of the fourth field row at +33+LineHeight. It is drawn before the
        ' cells inside it, so any edges the cells draw paint over it.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, (s1Line + 18)), xyArray(MaxX - 10, (s1Line + 33 + LineHeight)), LineColorTop, 2, False, True, True, True, True)

        ' The left caption column, columns 10 to 19, holds client, total amount, cash and previous
        ' outstanding at rows +18, +23, +28 and +33. Each row starts five units below the one
        ' before and is LineHeight tall. The rows therefore touch exactly when LineHeight is 5,
        ' overlap when it is larger and leave gaps when it is smaller.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 18)), xyArray(10 + 9, (s1Line + 18 + LineHeight)), "거래처", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)

        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 23)), xyArray(10 + 9, (s1Line + 23 + LineHeight)), "합계액", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 28)), xyArray(10 + 9, (s1Line + 28 + LineHeight)), "현금", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 33)), xyArray(10 + 9, (s1Line + 33 + LineHeight)), "전미수", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)

        ' The cash and previous-outstanding rows are split at column 43. A second caption cell
        ' from 43 to 52 holds "credit" and "current outstanding", whose values are laid out later
        ' from 52 to 78. The cash and previous-outstanding values fill 19 to 43.
        Call modDrawFunc.DrawTextString(e, xyArray(43 + 0, (s1Line + 28)), xyArray(43 + 9, (s1Line + 28 + LineHeight)), "외 상", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(43 + 0, (s1Line + 33)), xyArray(43 + 9, (s1Line + 33 + LineHeight)), "현미수", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)

        ' "귀하" and "원정" are right-aligned suffix cells in columns 70 to 78 on the client and total
        ' rows. They close the value cells that run from 19 to 70. Their trailing flags differ in
        ' one position from the neighbouring captions, and the matching calls in the bottom copy
        ' repeat that difference.
        Call modDrawFunc.DrawTextString(e, xyArray(70 + 0, (s1Line + 18)), xyArray(70 + 8, (s1Line + 18 + LineHeight)), "귀하", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorTop, 1, False, True, True, False, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(70 + 0, (s1Line + 23)), xyArray(70 + 8, (s1Line + 23 + LineHeight)), "원정", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorTop, 1, False, True, True, False, True, False)

        ' The supplier block caption fills the narrow columns 78 to 82 and spans all four field
        ' rows, from +18 down to +33+LineHeight, middle-centred. Its final flag is True, like the
        ' other narrow, tall captions "비 고" and "인수자" further down; the wider captions pass False
        ' there.
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0, (s1Line + 18)), xyArray(78 + 4, (s1Line + 33 + LineHeight)), "공 급 자", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, False, True, True)

        ' The supplier field captions sit in columns 82 to 95: business number, trade name,
        ' address and business type, one per field row. Only the business number caption, the
        ' longest text, is drawn one size smaller, at fontSizeContentText - 1.
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s1Line + 18)), xyArray(82 + 13, (s1Line + 18 + LineHeight)), "사업자번호", "굴림체", LineColorTop, _
           fontSizeContentText - 1, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s1Line + 23)), xyArray(82 + 13, (s1Line + 23 + LineHeight)), "상 호", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        ' The name caption is placed from the right edge, columns MaxX-35 to MaxX-29, on the
        ' trade-name row. It uses a fixed size 9 rather than fontSizeContentText. It splits that
        ' row, so the trade-name value ends at MaxX-35 and the name value starts at MaxX-29.
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 35, (s1Line + 23)), xyArray(MaxX - 35 + 6, (s1Line + 23 + LineHeight)), "성명", "굴림체", LineColorTop, _
            9, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s1Line + 28)), xyArray(82 + 13, (s1Line + 28 + LineHeight)), "주 소", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s1Line + 33)), xyArray(82 + 13, (s1Line + 33 + LineHeight)), "업 태", "굴림체", LineColorTop, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        ' The business item caption, MaxX-50 to MaxX-44 at a fixed size 8, splits the business
        ' type row in the same way. The business type value then runs from 95 to MaxX-50, which
        ' has positive width only while MaxX is above 145. For example, MaxX 190 gives a type
        ' value from 95 to 140, the caption from 140 to 146 and the item value from 146 to 180.
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 50, (s1Line + 33)), xyArray(MaxX - 50 + 6, (s1Line + 33 + LineHeight)), "업종", "굴림체", LineColorTop, _
            8, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)

        ' Up to the item table, each call lays out a header value cell with TextColor, empty text
        ' and this copy's border colour. The client value spans 19 to 70, left-aligned and bold,
        ' two sizes above the captions.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s1Line + 18)), xyArray(70 + 0, (s1Line + 18 + LineHeight)), "", "굴림체", TextColor, _
           fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, True, LineColorTop, 1, False, True, True, True, False, False)
        ' The total amount value is larger (fontSizeContentText + 4) and right-aligned against the
        ' "원정" suffix at column 70. Its trailing flag pattern differs from every other value cell
        ' in the grid, so check any edit to its frame separately.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s1Line + 23)), xyArray(70 + 0, (s1Line + 23 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomRight, True, LineColorTop, 1, False, False, True, False, False, False)

        ' The cash and previous-outstanding values fill 19 to 43 and are right-aligned, so amounts
        ' end flush against the caption cell at 43.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s1Line + 28)), xyArray(43, (s1Line + 28 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s1Line + 33)), xyArray(43, (s1Line + 33 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorTop, 1, False, True, True, True, True, False)

        ' The credit and current-outstanding values fill 52 to 78 and stop at the supplier block
        ' caption. Current outstanding is bold at fontSizeContentText + 5, the largest value size
        ' in the grid.
        Call modDrawFunc.DrawTextString(e, xyArray(52, (s1Line + 28)), xyArray(78, (s1Line + 28 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(52, (s1Line + 33)), xyArray(78, (s1Line + 33 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 5, FontStyle.Bold, ContentAlignment.BottomRight, True, LineColorTop, 1, False, True, True, True, True, False)

        ' The supplier values start at column 95 (78+13+4), where the field captions end. The
        ' business number runs to MaxX-10, centred and bold; trade name ends at MaxX-35; name
        ' starts at MaxX-29; address runs to MaxX-10; business type ends at MaxX-50; business item
        ' starts at MaxX-44.
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s1Line + 18)), xyArray(MaxX - 10, (s1Line + 18 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)

        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s1Line + 23)), xyArray(MaxX - 35, (s1Line + 23 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 29, (s1Line + 23)), xyArray(MaxX - 10, (s1Line + 23 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s1Line + 28)), xyArray(MaxX - 10, (s1Line + 28 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s1Line + 33)), xyArray(MaxX - 50, (s1Line + 33 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 44, (s1Line + 33)), xyArray(MaxX - 10, (s1Line + 33 + LineHeight)), "", "굴림체", TextColor, _
           fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, True, LineColorTop, 1, False, True, True, True, True, False)

        ' i is declared outside the For statement because it is read after the loop. Visual Basic
        ' leaves it at ListLineCnt + 1 when the loop completes, and the subtotal row and the table
        ' frame are placed with that value. The bottom copy reuses the same variable.
        Dim i As Integer
        ' This loop draws ListLineCnt + 1 rows: row 0 is the column heading and rows 1 to
        ' ListLineCnt are numbered item rows. Row i covers s1Line+39+i*LineHeight down to one
        ' LineHeight further, so the rows stack with no gap. If ListLineCnt is below 0, the body
        ' never runs and i stays 0.
        For i = 0 To ListLineCnt
            If i = 0 Then
                ' The heading row has these columns: sequence 10–14, item-spec 14–82, quantity
                ' 82–95, unit price 95–112, supply value 112–135 and tax amount 135 to MaxX-10.
                ' All are centred at size 9 in the border colour. The item rows and the subtotal
                ' reuse exactly these column edges, so move them together.
                Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(14 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "순", "굴림체", LineColorTop, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(14 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(82 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "품목-규격", "굴림체", LineColorTop, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(95 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "수 량", "굴림체", LineColorTop, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(95 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(112 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "단 가", "굴림체", LineColorTop, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(112 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(135 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "공 급 가 액", "굴림체", LineColorTop, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(135 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(MaxX - 10, (s1Line + 39 + LineHeight + (i * LineHeight))), "세 액", "굴림체", LineColorTop, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)

            Else
                ' Item rows print their 1-based number i in the sequence column. The other cells
                ' are empty TextColor cells: the item-spec cell is left-aligned and the four
                ' numeric cells are right-aligned.
                Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(14 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), i.ToString(), "굴림체", LineColorTop, _
                               9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(14 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(82 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleLeft, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(95 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(95 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(112 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(112 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(135 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorTop, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(135 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(MaxX - 10, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorTop, 1, False, True, True, True, True, False)
            End If
        Next

        ' After the loop, i equals ListLineCnt + 1, so this subtotal row sits directly under the
        ' last item row. For example, ListLineCnt 8 with LineHeight 4 puts item 8 at +71 to +75
        ' and the subtotal at +75 to +79. With a negative ListLineCnt, i is 0 and the subtotal
        ' lands on the heading row.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(14 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        ' "소 계" takes the item-spec column, and the sequence cell to its left stays empty.
        Call modDrawFunc.DrawTextString(e, xyArray(14 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(82 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "소 계", "굴림체", LineColorTop, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        ' The subtotal value cells keep the table's column edges but are centred, unlike the
        ' right-aligned item cells above them.
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(95 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(95 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(112 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(112 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(135 + 0, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(135 + 0, (s1Line + 39 + (i * LineHeight))), xyArray(MaxX - 10, (s1Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorTop, 1, False, True, True, True, True, False)

        ' The table frame runs from the heading row at +39 to the bottom of the subtotal row,
        ' +39+LineHeight+i*LineHeight. With the example above, that is +39 to +79. It is drawn
        ' after the cells so its edges lie over theirs.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, (s1Line + 39)), xyArray(MaxX - 10, (s1Line + 39 + LineHeight + (i * LineHeight))), LineColorTop, 2, False, True, True, True, True)
        ' The box at +89 does not move with ListLineCnt, while the table ends at
        ' +39+(ListLineCnt+2)*LineHeight. The table therefore stays above +89 only while
        ' (ListLineCnt+2)*LineHeight is at most 50. For example, LineHeight 5 allows ListLineCnt
        ' up to 8.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, (s1Line + 89)), xyArray(MaxX - 10, (s1Line + 89 + LineHeight)), LineColorTop, 2, False, True, True, True, True)

        ' The remarks strip runs from +90+LineHeight to +100+LineHeight across the full width. It
        ' starts one unit below the bottom of the +89 box.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, s1Line + 90 + LineHeight), xyArray(MaxX - 10, s1Line + 100 + LineHeight), LineColorTop, 2, False, True, True, True, True)
        ' "비 고" is a four-column caption at the strip's left edge spanning its full height. The
        ' space from column 14 to 128 is left without a caption.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, s1Line + 90 + LineHeight), xyArray(14 + 0, s1Line + 100 + LineHeight), _
                                        "비 고", "굴림체", LineColorTop, fontSizeContentText, FontStyle.Regular, ContentAlignment.MiddleCenter, True, _
                                        LineColorTop, 1, False, True, True, True, True, True)
        ' "인수자" takes columns 128 to 132 with the same flags as "비 고", leaving 132 to MaxX-10
        ' uncaptioned.
        Call modDrawFunc.DrawTextString(e, xyArray(128 + 0, s1Line + 90 + LineHeight), xyArray(128 + 4, s1Line + 100 + LineHeight), _
                                        "인수자", "굴림체", LineColorTop, fontSizeContentText, FontStyle.Regular, ContentAlignment.MiddleCenter, True, _
                                        LineColorTop, 1, False, True, True, True, True, True)
        '단면 그리기 
        Call modDrawFunc.DrawLine(e, xyArray(10 + 0, s2Line), xyArray(MaxX - 10, s2Line), TextColor, 2, True)

        ' The bottom copy starts here, below the full-width separator drawn at row s2Line in
        ' TextColor. Every offset repeats the top copy's, with s2Line in place of s1Line and
        ' LineColorBottom in place of LineColorTop. The top copy's fixed parts reach
        ' s1Line+100+LineHeight, so the copies stay apart only while s2Line is at least that far
        ' down.
        Call modDrawFunc.DrawTextString(e, xyArray(50, (s2Line + 2)), xyArray(MaxX - 50, (s2Line + 11)), "(매입)거 래 명 세 표", "굴림체", LineColorBottom, 20, _
           FontStyle.Underline Or FontStyle.Bold, ContentAlignment.BottomCenter, False, LineColorBottom, 2, False, True, True, True, True, False)

        ' The "(recipient's copy)" label is the one text that differs between the copies. It is
        ' longer than the top label but gets the same 40-column cell.
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 50, (s2Line + 6)), xyArray(MaxX - 10, (s2Line + 6 + LineHeight)), "(공급받는자 보관용)", "굴림체", LineColorBottom, 10, _
           FontStyle.Regular, ContentAlignment.BottomLeft, False, LineColorBottom, 2, False, True, True, True, True, False)

        ' These are the date and number captions at the same columns and row offsets as the top
        ' copy, now measured from s2Line.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 9)), xyArray(10 + 14 + 1, (s2Line + 13)), "거래일 :", "굴림체", LineColorBottom, fontSizeContentText + 1, _
            FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorBottom, 2, False, True, True, True, True, False)

        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 13)), xyArray(10 + 14 + 1, (s2Line + 17)), "번  호 :", "굴림체", LineColorBottom, fontSizeContentText + 1, _
            FontStyle.Regular, ContentAlignment.BottomRight, False, LineColorBottom, 2, False, True, True, True, True, False)

        ' This header grid frame covers the same extent as the top one, relative to s2Line, and is
        ' again drawn before its cells.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, (s2Line + 18)), xyArray(MaxX - 10, (s2Line + 33 + LineHeight)), LineColorBottom, 2, False, True, True, True, True)

        ' The left caption column uses the same five-unit row spacing from s2Line+18, so the
        ' LineHeight rule for touching rows holds here too.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 18)), xyArray(10 + 9, (s2Line + 18 + LineHeight)), "거래처", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)

        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 23)), xyArray(10 + 9, (s2Line + 23 + LineHeight)), "합계액", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 28)), xyArray(10 + 9, (s2Line + 28 + LineHeight)), "현금", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 33)), xyArray(10 + 9, (s2Line + 33 + LineHeight)), "전미수", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)

        ' The credit and current-outstanding captions split the cash rows at column 43, as in the
        ' top copy.
        Call modDrawFunc.DrawTextString(e, xyArray(43 + 0, (s2Line + 28)), xyArray(43 + 9, (s2Line + 28 + LineHeight)), "외 상", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(43 + 0, (s2Line + 33)), xyArray(43 + 9, (s2Line + 33 + LineHeight)), "현미수", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)

        ' These suffix cells carry the same differing trailing flag as their top-copy
        ' counterparts.
        Call modDrawFunc.DrawTextString(e, xyArray(70 + 0, (s2Line + 18)), xyArray(70 + 8, (s2Line + 18 + LineHeight)), "귀하", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorBottom, 1, False, True, True, False, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(70 + 0, (s2Line + 23)), xyArray(70 + 8, (s2Line + 23 + LineHeight)), "원정", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorBottom, 1, False, True, True, False, True, False)

        ' The narrow supplier caption again spans all four field rows with its final flag True.
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0, (s2Line + 18)), xyArray(78 + 4, (s2Line + 33 + LineHeight)), "공 급 자", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, False, True, True)

        ' The supplier captions keep the top copy's sizes: the business number at
        ' fontSizeContentText - 1, name at 9 and business item at 8.
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s2Line + 18)), xyArray(82 + 13, (s2Line + 18 + LineHeight)), "사업자번호", "굴림체", LineColorBottom, _
           fontSizeContentText - 1, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s2Line + 23)), xyArray(82 + 13, (s2Line + 23 + LineHeight)), "상 호", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 35, (s2Line + 23)), xyArray(MaxX - 35 + 6, (s2Line + 23 + LineHeight)), "성명", "굴림체", LineColorBottom, _
            9, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s2Line + 28)), xyArray(82 + 13, (s2Line + 28 + LineHeight)), "주 소", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s2Line + 33)), xyArray(82 + 13, (s2Line + 33 + LineHeight)), "업 태", "굴림체", LineColorBottom, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 50, (s2Line + 33)), xyArray(MaxX - 50 + 6, (s2Line + 33 + LineHeight)), "업종", "굴림체", LineColorBottom, _
            8, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)

        ' The bottom copy's value cells mirror the top copy's in position, size, weight and
        ' alignment, with LineColorBottom as the border colour.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s2Line + 18)), xyArray(70 + 0, (s2Line + 18 + LineHeight)), "", "굴림체", TextColor, _
           fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, True, LineColorBottom, 1, False, True, True, True, False, False)
        ' The total amount value keeps the same odd flag pattern as in the top copy.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s2Line + 23)), xyArray(70 + 0, (s2Line + 23 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomRight, True, LineColorBottom, 1, False, False, True, False, False, False)

        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s2Line + 28)), xyArray(43, (s2Line + 28 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0 + 9, (s2Line + 33)), xyArray(43, (s2Line + 33 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorBottom, 1, False, True, True, True, True, False)

        Call modDrawFunc.DrawTextString(e, xyArray(52, (s2Line + 28)), xyArray(78, (s2Line + 28 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Regular, ContentAlignment.BottomRight, True, LineColorBottom, 1, False, True, True, True, True, False)
        ' Current outstanding is again the largest value text, at fontSizeContentText + 5.
        Call modDrawFunc.DrawTextString(e, xyArray(52, (s2Line + 33)), xyArray(78, (s2Line + 33 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 5, FontStyle.Bold, ContentAlignment.BottomRight, True, LineColorBottom, 1, False, True, True, True, True, False)

        ' The supplier values start at column 95 and use the same right-edge splits at MaxX-35,
        ' MaxX-29, MaxX-50 and MaxX-44, so the MaxX above 145 condition applies to this copy as
        ' well.
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s2Line + 18)), xyArray(MaxX - 10, (s2Line + 18 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 4, FontStyle.Bold, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)

        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s2Line + 23)), xyArray(MaxX - 35, (s2Line + 23 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 2, FontStyle.Bold, ContentAlignment.BottomLeft, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 29, (s2Line + 23)), xyArray(MaxX - 10, (s2Line + 23 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText + 1, FontStyle.Regular, ContentAlignment.BottomCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s2Line + 28)), xyArray(MaxX - 10, (s2Line + 28 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(78 + 0 + 13 + 4, (s2Line + 33)), xyArray(MaxX - 50, (s2Line + 33 + LineHeight)), "", "굴림체", TextColor, _
            fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(MaxX - 44, (s2Line + 33)), xyArray(MaxX - 10, (s2Line + 33 + LineHeight)), "", "굴림체", TextColor, _
           fontSizeContentText, FontStyle.Regular, ContentAlignment.BottomLeft, True, LineColorBottom, 1, False, True, True, True, True, False)

        ' i is reset to 0 here and again finishes at ListLineCnt + 1. Because ListLineCnt is read
        ' again, both tables get the same row count unless that field changes between the loops.
        For i = 0 To ListLineCnt
            If i = 0 Then
                ' The heading row repeats the column edges 10, 14, 82, 95, 112, 135 and MaxX-10
                ' from the top table.
                Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(14 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "순", "굴림체", LineColorBottom, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(14 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(82 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "품목-규격", "굴림체", LineColorBottom, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(95 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "수 량", "굴림체", LineColorBottom, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(95 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(112 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "단 가", "굴림체", LineColorBottom, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(112 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(135 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "공 급 가 액", "굴림체", LineColorBottom, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(135 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(MaxX - 10, (s2Line + 39 + LineHeight + (i * LineHeight))), "세 액", "굴림체", LineColorBottom, _
                    9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
            Else
                ' Row numbers come from i.ToString(), giving the same 1 to ListLineCnt sequence as
                ' the top copy.
                Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(14 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), i.ToString(), "굴림체", LineColorBottom, _
                                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(14 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(82 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleLeft, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(95 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(95 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(112 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(112 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(135 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorBottom, 1, False, True, True, True, True, False)
                Call modDrawFunc.DrawTextString(e, xyArray(135 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(MaxX - 10, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                    9, FontStyle.Regular, ContentAlignment.MiddleRight, True, LineColorBottom, 1, False, True, True, True, True, False)
            End If
        Next

        ' The bottom subtotal row is placed by i = ListLineCnt + 1, directly under the last item
        ' row, exactly as in the top copy.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(14 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", LineColorBottom, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(14 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(82 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "소 계", "굴림체", LineColorBottom, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(82 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(95 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(95 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(112 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(112 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(135 + 0, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)
        Call modDrawFunc.DrawTextString(e, xyArray(135 + 0, (s2Line + 39 + (i * LineHeight))), xyArray(MaxX - 10, (s2Line + 39 + LineHeight + (i * LineHeight))), "", "굴림체", TextColor, _
                9, FontStyle.Regular, ContentAlignment.MiddleCenter, True, LineColorBottom, 1, False, True, True, True, True, False)

        ' The bottom table frame spans from s2Line+39 to the bottom of the subtotal row and is
        ' drawn after the cells.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, (s2Line + 39)), xyArray(MaxX - 10, (s2Line + 39 + LineHeight + (i * LineHeight))), LineColorBottom, 2, False, True, True, True, True)
        ' This fixed box at s2Line+89 is subject to the same limit as the top copy:
        ' (ListLineCnt+2)*LineHeight at most 50 keeps the table above it.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, (s2Line + 89)), xyArray(MaxX - 10, (s2Line + 89 + LineHeight)), LineColorBottom, 2, False, True, True, True, True)

        ' The bottom remarks strip ends at s2Line+100+LineHeight, the lowest fixed offset this
        ' method draws.
        Call modDrawFunc.DrawBox(e, xyArray(10 + 0, s2Line + 90 + LineHeight), xyArray(MaxX - 10, s2Line + 100 + LineHeight), LineColorBottom, 2, False, True, True, True, True)
        ' "비 고" is the strip's left caption, full height, with the narrow-caption flag set as
        ' above.
        Call modDrawFunc.DrawTextString(e, xyArray(10 + 0, s2Line + 90 + LineHeight), xyArray(14 + 0, s2Line + 100 + LineHeight), _
                                        "비 고", "굴림체", LineColorBottom, fontSizeContentText, FontStyle.Regular, ContentAlignment.MiddleCenter, True, _
                                        LineColorBottom, 1, False, True, True, True, True, True)
        ' "인수자" repeats the top copy's position at columns 128 to 132, closing the bottom copy.
        Call modDrawFunc.DrawTextString(e, xyArray(128 + 0, s2Line + 90 + LineHeight), xyArray(128 + 4, s2Line + 100 + LineHeight), _
                                        "인수자", "굴림체", LineColorBottom, fontSizeContentText, FontStyle.Regular, ContentAlignment.MiddleCenter, True, _
                                        LineColorBottom, 1, False, True, True, True, True, True)


    End Sub

End Class
