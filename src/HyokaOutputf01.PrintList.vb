' Prints a list of survey records, one page per call, from the rows ticked in the sel column of
' DetailGrid; the handler has the shape of a PrintPage event handler and draws in millimetre
' coordinates. Each call increments the page counter pviPage and resumes the grid scan at the
' index pviRow. When the scan reaches the first ticked row for the page, it draws the title block
' and a two-band column header. It then draws up to 16 ruled 10 mm rows, reading each one from the
' DataRow bound to the grid row. Numeric columns are padded through pvfnc_StringCenter and shifted
' 1 mm right when the result is short, and long texts are cut through pvoComProc.pufnc_StrCutB.
' pviRow is left just past the last row scanned so the next call continues there, and pages stop
' once pviPage equals pviSelRow.
Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All position across pages is kept in the form fields pviRow and pviPage, not in locals. This
    ''' handler only advances them, so a job that should start from the first grid row needs both
    ''' cleared before printing begins.
    ''' </summary>
    Private Sub pvsub_prdPrintIchiran_PrintPage(ByVal poSender As Object, _
                                                ByVal poE As System.Drawing.Printing.PrintPageEventArgs)

        ' Age printed in the 年齢 column; it is 0 when birth_ymd is not a date or is not earlier
        ' than the current time.
        Dim viAge               As Integer
        Dim viRow               As Integer
        ' Count of ticked rows drawn on this page. After its increment it is the 1-based slot
        ' number n, and slot n spans y = 24 + 10n to 34 + 10n mm, so slot 1 covers 34–44 and slot
        ' 16 covers 174–184.
        Dim viMeisaiRow         As Integer
        ' DataRow behind the current grid row; every printed field is read from it by column name.
        Dim voMeisaiRow         As DataRow
        ' Holds each padded value, so that its length can pick between the two x positions of a
        ' column.
        Dim vsOutText           As String

        ' Because of this setting, every coordinate, pen width and the 10 mm row pitch below are
        ' in millimetres; font sizes are still in points.
        poE.Graphics.PageUnit = GraphicsUnit.Millimeter  '単位設定

        ' Incremented before anything is drawn, so the header shows the page being printed; the
        ' same value is compared with pviSelRow at the end.
        pviPage += 1     ' ページ数カウント

        ' With an empty grid nothing is drawn and HasMorePages stays at its default of False, so
        ' the job ends after a blank page.
        If Me.DetailGrid.RowCount > 0 Then
            viMeisaiRow = 0
            ' Starts at pviRow, the first grid row not handled by an earlier page; rows before it
            ' are skipped.
            For viRow = pviRow To Me.DetailGrid.RowCount - 1
                ' Unticked rows draw nothing, but they still move pviRow forward, so they are
                ' never revisited.
                If Me.DetailGrid.Rows(viRow).Cells("sel").Value = True Then
                    ' The header is drawn only when the first ticked row for this page is found. A
                    ' page whose remaining rows are all unticked gets no header, only the bottom
                    ' rule drawn after the loop.
                    If viMeisaiRow = 0 Then
                        '改ページ時に表示
                        poE.Graphics.DrawString("　　　Page:", New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 240, 8)
                        ' Format {0,5:#,##0} right-aligns the page number in five characters and
                        ' adds thousands separators; page 12 prints as "   12" and page 1234 as
                        ' "1,234".
                        poE.Graphics.DrawString(String.Format("{0,5:#,##0}", pviPage), New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 270, 8)
                        poE.Graphics.DrawString("印刷年月日:", New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 240, 13)
                        ' The date is read from the clock when each page is drawn, so pages of one
                        ' job can show different dates if printing spans midnight.
                        poE.Graphics.DrawString(Now.ToString("yy/MM/dd"), New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 265, 13)
                        poE.Graphics.DrawString("調査票一覧", New System.Drawing.Font("ＭＳ ゴシック", 18), Brushes.Black, 7, 10)

                        ' This rule at y = 20 and the one at y = 34 frame a 14 mm header band. The
                        ' band is split at y = 24 into a group-title strip and a label strip for
                        ' the three score groups.
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 7, 20, 285, 20)
                        ' A thin rule at y = 27 between x = 86 and 150 separates the two stacked
                        ' labels 病名 and 障害名 in that column.
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 86, 27, 150, 27)

                        ' This rule closes the top strip that holds the three group titles, from x
                        ' = 150 to the right edge.
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 150, 24, 285, 24)

                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 7, 34, 285, 34)   '一行目と二行目の境界線
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 7, 20, 7, 34)    '１番左の縦線
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 19, 20, 19, 34)  '枝番のよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 26, 20, 26, 34)  '氏名の始まりのよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 60, 20, 60, 34)  '性別のよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 68, 20, 68, 34)  '年齢のよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 76, 20, 76, 34)  '調査年のよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 86, 20, 86, 34)  '病名のよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 150, 20, 150, 34)  'BIのよこ
                        ' Main column and group borders use 0.4 mm pens and run the full band from
                        ' y = 20. Sub-column borders use 0.2 mm pens and start at y = 24, so each
                        ' group title spans all of its group's cells.
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 159, 24, 159, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 168, 24, 168, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 177, 20, 177, 34) 'ADLのよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 186, 24, 186, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 195, 24, 195, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 204, 24, 204, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 213, 24, 213, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 222, 24, 222, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 231, 20, 231, 34)  'SDLのよこ
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 240, 24, 240, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 249, 24, 249, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 258, 24, 258, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 267, 24, 267, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 276, 24, 276, 34)
                        poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 285, 20, 285, 34)  '１番右の縦線

                        ' Single-line labels sit at y = 27.5, in the middle of the 20–34 band;
                        ' two-line labels use y = 26 and 30 instead.
                        poE.Graphics.DrawString("患者ID", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 7.2, 27.5)
                        poE.Graphics.DrawString("枝番", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 18.7, 27.5)
                        poE.Graphics.DrawString("氏　　名", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 27, 27.5)
                        poE.Graphics.DrawString("性別", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 60.4, 27.5)
                        poE.Graphics.DrawString("年齢", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 68.4, 27.5)
                        poE.Graphics.DrawString("調査", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 77.3, 26)
                        poE.Graphics.DrawString("年度", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 77.3, 30)
                        ' 病名 and 障害名 are drawn above and below the y = 27 rule, matching the two
                        ' stacked texts in each data row.
                        poE.Graphics.DrawString("病　名", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 86.5, 22.5)
                        poE.Graphics.DrawString("障害名", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 87, 29)
                        ' The group titles come from PVS_BI, PVS_FAI and PVS_SDL. They are drawn
                        ' in the top strip at y = 20.5, over the cells 150–177, 177–231 and
                        ' 231–285.
                        poE.Graphics.DrawString(PVS_BI, New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 162, 20.5)
                        poE.Graphics.DrawString("ｾﾙﾌ", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 151, 26)
                        poE.Graphics.DrawString("ｹｱ", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 152, 30)
                        poE.Graphics.DrawString("移動", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 160, 27.5)
                        poE.Graphics.DrawString("合計", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 169, 27.5)
                        poE.Graphics.DrawString(PVS_FAI, New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 201, 20.5)
                        poE.Graphics.DrawString("屋内", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 178, 26)
                        poE.Graphics.DrawString("家事", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 178, 30)
                        poE.Graphics.DrawString("屋外", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 187, 26)
                        poE.Graphics.DrawString("家事", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 187, 30)
                        poE.Graphics.DrawString("戸外", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 196, 26)
                        poE.Graphics.DrawString("活動", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 196, 30)
                        poE.Graphics.DrawString("趣味", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 205, 27.5)
                        poE.Graphics.DrawString("仕事", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 213.8, 27.5)
                        poE.Graphics.DrawString("合計", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 222.8, 27.5)
                        poE.Graphics.DrawString(PVS_SDL, New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 255, 20.5)
                        poE.Graphics.DrawString("健康", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 232, 26)
                        poE.Graphics.DrawString("障害", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 232, 30)
                        poE.Graphics.DrawString("生活", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 240.8, 26)
                        poE.Graphics.DrawString("活動", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 240.8, 30)
                        poE.Graphics.DrawString("社会", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 249.8, 26)
                        poE.Graphics.DrawString("経済", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 249.8, 30)
                        poE.Graphics.DrawString("精神", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 258.8, 26)
                        poE.Graphics.DrawString("安定", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 258.8, 30)
                        ' This three-character label uses an 8 pt font so it fits the 9 mm
                        ' sub-column; the other labels use 9 pt.
                        poE.Graphics.DrawString("社会的", New System.Drawing.Font("ＭＳ Ｐゴシック", 8), Brushes.Black, 266.8, 26)
                        poE.Graphics.DrawString("交流", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 267.7, 30)
                        poE.Graphics.DrawString("合計", New System.Drawing.Font("ＭＳ Ｐゴシック", 9), Brushes.Black, 276.7, 27.5)
                    End If
                    ' The count is incremented before any drawing for the row, so the first data
                    ' row on a page uses n = 1 and starts right at the header's bottom rule, y =
                    ' 34.
                    viMeisaiRow += 1

                    ' This cast needs the grid to be bound to DataRowView items, as it is when
                    ' bound to a DataTable or DataView; any other bound item type makes it throw.
                    voMeisaiRow = CType(Me.DetailGrid.Rows(viRow).DataBoundItem, DataRowView).Row

                    '罫線
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.1), 86, 29 + (10 * viMeisaiRow), 150, 29 + (10 * viMeisaiRow))
                    ' The thin rule drawn just above, at y = 29 + 10n, splits the 病名/障害名 cell.
                    ' This rule closes the bottom of slot n. The verticals repeat the header's
                    ' column borders from y = 24 + 10n, which is exactly the previous slot's
                    ' bottom rule.
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 7, 34 + (10 * viMeisaiRow), 285, 34 + (10 * viMeisaiRow)) '各行の区切り線（罫線）
                    ' Vertical pen widths match the header, 0.4 mm for main borders and 0.2 mm for
                    ' sub-columns, so the lines stay continuous down the page.
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 7, 24 + (10 * viMeisaiRow), 7, 34 + (10 * viMeisaiRow))    '１番左の縦線
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 19, 24 + (10 * viMeisaiRow), 19, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 26, 24 + (10 * viMeisaiRow), 26, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 60, 24 + (10 * viMeisaiRow), 60, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 68, 24 + (10 * viMeisaiRow), 68, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 76, 24 + (10 * viMeisaiRow), 76, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 86, 24 + (10 * viMeisaiRow), 86, 34 + (10 * viMeisaiRow))  '調査年の終わり
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 150, 24 + (10 * viMeisaiRow), 150, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 159, 24 + (10 * viMeisaiRow), 159, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 168, 24 + (10 * viMeisaiRow), 168, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 177, 24 + (10 * viMeisaiRow), 177, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 186, 24 + (10 * viMeisaiRow), 186, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 195, 24 + (10 * viMeisaiRow), 195, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 204, 24 + (10 * viMeisaiRow), 204, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 213, 24 + (10 * viMeisaiRow), 213, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 222, 24 + (10 * viMeisaiRow), 222, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 231, 24 + (10 * viMeisaiRow), 231, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 240, 24 + (10 * viMeisaiRow), 240, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 249, 24 + (10 * viMeisaiRow), 249, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 258, 24 + (10 * viMeisaiRow), 258, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 267, 24 + (10 * viMeisaiRow), 267, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.2), 276, 24 + (10 * viMeisaiRow), 276, 34 + (10 * viMeisaiRow))
                    poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 285, 24 + (10 * viMeisaiRow), 285, 34 + (10 * viMeisaiRow))

                    '患者ID
                    poE.Graphics.DrawString(CStr(voMeisaiRow("kanja_id")), New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 7.2, 27.5 + (10 * viMeisaiRow))

                    '枝番
                    vsOutText = pvfnc_StringCenter(3, voMeisaiRow("eda_no"), "")
                    ' Text shorter than the width passed to pvfnc_StringCenter is drawn 1 mm
                    ' further right (21 instead of 20). Every padded column below uses the same
                    ' rule, each with its own pair of x values.
                    If vsOutText.Length < 3 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 21, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 20, 27.5 + (10 * viMeisaiRow))
                    End If
                    '氏名
                    poE.Graphics.DrawString(pvoComProc.pufnc_StrCutB(CType(voMeisaiRow("kanja_nm"), String), 20, 0), New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 27, 27.5 + (10 * viMeisaiRow))
                    '性別
                    poE.Graphics.DrawString(CStr(voMeisaiRow("seibetsu_nm")), New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 60.5, 27.5 + (10 * viMeisaiRow))

                    '年齢
                    If IsDate(voMeisaiRow("birth_ymd")) Then
                        ' Late-bound comparison of the field with the current time. A birth date
                        ' that is not earlier than now gives age 0 without calling pufnc_Nenrei.
                        If voMeisaiRow("birth_ymd") < Now() Then
                            ' pufnc_Nenrei receives the birth date and the current time, and its
                            ' result is the printed age.
                            viAge = pvoComProc.pufnc_Nenrei(voMeisaiRow("birth_ymd"), Now)
                        Else
                            viAge = 0
                        End If
                    Else
                        ' A null or non-date birth_ymd prints as age 0 rather than being left
                        ' blank.
                        viAge = 0
                    End If
                    ' Age is padded to width 3. A result under 3 characters is drawn at 69.5, and
                    ' one of 3 or more at 68.5, inside the 68–76 cell.
                    vsOutText = pvfnc_StringCenter(3, viAge, "")
                    If vsOutText.Length < 3 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 69.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 68.5, 27.5 + (10 * viMeisaiRow))
                    End If

                    '調査年度
                    poE.Graphics.DrawString(CStr(voMeisaiRow("chosa_nen")), New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 77, 27.5 + (10 * viMeisaiRow))

                    '病名
                    poE.Graphics.DrawString(pvoComProc.pufnc_StrCutB(CType(voMeisaiRow("byomei"), String), 38, 0), New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 87, 25 + (10 * viMeisaiRow))
                    '障害名
                    poE.Graphics.DrawString(pvoComProc.pufnc_StrCutB(CType(voMeisaiRow("shogaimei"), String), 38, 0), New System.Drawing.Font("ＭＳ ゴシック", 9), Brushes.Black, 87, 30 + (10 * viMeisaiRow))

                    'BI
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("bi_1"), "")
                    ' The two BI sub-scores are padded to width 2 and the BI total to width 3.
                    ' Their x pairs place them in the cells 150–159, 159–168 and 168–177.
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 153.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 152.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("bi_2"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 162.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 161.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    ' The BI total uses width 3, so a three-character total sits 1 mm further left
                    ' (169.5) than a shorter one (170.5).
                    vsOutText = pvfnc_StringCenter(3, voMeisaiRow("bi_g"), "")
                    If vsOutText.Length < 3 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 170.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 169.5, 27.5 + (10 * viMeisaiRow))
                    End If

                    'ADL
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("fai_1"), "")
                    ' The six ADL values fill the 9 mm cells from 177 to 231. Each left x is 9 mm
                    ' after the previous one (179.5, 188.5, … 224.5), plus 1 mm when the text is
                    ' shorter than 2.
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 180.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 179.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("fai_2"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 189.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 188.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("fai_3"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 198.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 197.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("fai_4"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 207.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 206.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("fai_5"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 216.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 215.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    ' fai_g is padded to width 2, unlike bi_g, so any total of 2 or more
                    ' characters takes the left position 224.5.
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("fai_g"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 225.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 224.5, 27.5 + (10 * viMeisaiRow))
                    End If

                    'SDL
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("sdl_1"), "")
                    ' SDL values follow the same 9 mm step, from 233.5 to 278.5, across the cells
                    ' from 231 to 285.
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 234.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 233.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("sdl_2"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 243.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 242.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("sdl_3"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 252.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 251.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("sdl_4"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 261.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 260.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("sdl_5"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 270.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 269.5, 27.5 + (10 * viMeisaiRow))
                    End If
                    ' sdl_g is also padded to width 2, so a longer total is drawn at 278.5 without
                    ' the 1 mm shift.
                    vsOutText = pvfnc_StringCenter(2, voMeisaiRow("sdl_g"), "")
                    If vsOutText.Length < 2 Then
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 279.5, 27.5 + (10 * viMeisaiRow))
                    Else
                        poE.Graphics.DrawString(vsOutText, New System.Drawing.Font("ＭＳ ゴシック", 10), Brushes.Black, 278.5, 27.5 + (10 * viMeisaiRow))
                    End If

                    ' Recorded before the page-break test, so when the loop exits after the 16th
                    ' slot (bottom at 184 mm), the next page starts at the following row instead
                    ' of reprinting this one.
                    pviRow = viRow + 1
                    ' 改ページ位置で　For-Nextを抜ける

                    If viMeisaiRow >= 16 Then Exit For
                End If
                ' Runs for every row the loop finishes, ticked or not, and sets the same value as
                ' the assignment above. When the loop runs to the end, pviRow equals RowCount.
                pviRow = viRow + 1
            Next
            ' Heavier bottom rule under the last slot drawn, at y = 34 + 10n. That is 184 mm for a
            ' full page of 16 rows, or 34 mm, on top of the header's lower rule, when no ticked
            ' row was found.
            poE.Graphics.DrawLine(New Pen(Color.Black, 0.4), 7, 34 + (10 * viMeisaiRow), 285, 34 + (10 * viMeisaiRow)) '最終行と最下行の境界線

            ' The job ends only when the page counter equals pviSelRow. Otherwise another page is
            ' requested, and it resumes from pviRow.
            If pviSelRow = pviPage Then
                poE.HasMorePages = False
            Else
                ' Setting True makes the print framework call this handler again for the next
                ' page, with pviRow and pviPage carrying over.
                poE.HasMorePages = True
            End If
        End If
    End Sub

End Class
