Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    ' 機能      :      調査票詳細印刷処理
    ' 
    ' 返り値    :      なし
    ' 
    '-------------------------------------------------------------------------------
    Private Sub pvsub_prdPrintShosai_PrintPage(ByVal poSender As Object, _
                                               ByVal poE As System.Drawing.Printing.PrintPageEventArgs)
        ' Each call draws at most one page, for the first row at or after pviRow whose sel cell is
        ' True. The three tables are created fresh on every call. A page therefore never shows
        ' standard values left over from the previous patient.
        Dim vsdt_Hyojun As New DataTable
        ' Holds the FAI standard and deviation row for the current patient. Only the
        ' pvfnc_HyojunGet call guarded by fai_chosa_ymd fills it. The FAI domain box reads columns
        ' st1 to st6 and sth1 to sth6 from its row 0, one pair per column, running from the first
        ' domain to the total.
        Dim vsdt_FaiHyojun As New DataTable
        ' Does the same job for the SDL survey. It is filled only when sdl_chosa_ymd parses and is
        ' then read as st1 to st6 and sth1 to sth6 in the SDL domain box. With one table per
        ' survey, one box can show blank standard cells while the other two show values.
        Dim vsdt_SdlHyojun As New DataTable

        ' From here on, every coordinate and the 0.4 and 0.2 pen widths are read as millimetres.
        ' Font sizes stay in points, because the Font constructor used throughout takes its size
        ' in points whatever PageUnit is set to. The layout reaches x 196 and y 280, measured from
        ' the Graphics origin.
        poE.Graphics.PageUnit = GraphicsUnit.Millimeter
        '印刷処理
        Dim vs_ChosaYMD As String
        ' It is assigned on every path of the birth-date test before it is formatted. Each call
        ' prints at most one row, so it never carries a value from one patient to the next.
        Dim vi_Age As Integer
        ' Besides standard values formatted with "#0.0;-#0.0;0", it also carries patient domain
        ' values and item answers passed with an empty pattern. Their text is whatever
        ' pvfnc_StringCenter returns for an unformatted value.
        Dim vs_wareki As String

        ' With no grid rows nothing is drawn and HasMorePages keeps its default of False, so the
        ' job ends after this one empty page.
        If DetailGrid.RowCount > 0 Then

            ' pviRow is the resume point kept between calls. Rows whose sel cell is not True are
            ' passed over, but pviRow still moves past them, so a later call never looks at them
            ' again.
            For w_PrintIdx As Integer = pviRow To DetailGrid.RowCount - 1
                '2009/06/01 印刷対象 ins start ---------------------------------------
                If DetailGrid.Rows(w_PrintIdx).Cells("sel").Value = True Then
                    '2009/06/01 印刷対象 ins end   ---------------------------------------
                    Dim vdrSel As DataRow = _
                        CType(DetailGrid.Rows(w_PrintIdx).DataBoundItem, DataRowView).Row

                    ' The grid's items must be DataRowView, which means it is bound through a
                    ' DataView or DataTable, or the cast above fails. A standard-value table is
                    ' filled only when its survey date parses as a date. Otherwise it stays empty,
                    ' and the Rows.Count checks below leave that section's standard and deviation
                    ' cells blank while the patient's own values still print.
                    If IsDate(vdrSel("bi_chosa_ymd")) Then
                        ' kanja_id goes through pufnc_DBNullToString with "" as its second
                        ' argument, and the date goes through CType, which is reached only after
                        ' IsDate accepts the value. The three lookups differ only in the kind
                        ' constant, the survey date and the table they receive. The table object
                        ' handed in here is the one the BI domain box later reads, using columns
                        ' st1 to st3 and sth1 to sth3 of row 0.
                        Call pvfnc_HyojunGet(pvoComProc.pufnc_DBNullToString(vdrSel("kanja_id"), ""), PVS_BI, CType(vdrSel("bi_chosa_ymd"), Date), vsdt_Hyojun)
                    End If
                    ' The FAI standard values are looked up separately from the BI ones. A patient
                    ' whose BI date is valid but whose FAI date is not gets BI standards and blank
                    ' FAI standard cells on the same page.
                    If IsDate(vdrSel("fai_chosa_ymd")) Then
                        ' PVS_FAI selects the survey kind. The FAI box reads six column pairs, st1
                        ' to st6 and sth1 to sth6, from the table this call receives.
                        Call pvfnc_HyojunGet(pvoComProc.pufnc_DBNullToString(vdrSel("kanja_id"), ""), PVS_FAI, CType(vdrSel("fai_chosa_ymd"), Date), vsdt_FaiHyojun)
                    End If
                    ' The same guard applies to SDL. IsDate accepts parseable text as well as Date
                    ' values, so the CType conversion in the call converts whatever the column
                    ' holds once it is known to parse.
                    If IsDate(vdrSel("sdl_chosa_ymd")) Then
                        ' PVS_SDL selects the survey kind. The SDL box reads st1 to st6 and sth1
                        ' to sth6 from row 0 of this table.
                        Call pvfnc_HyojunGet(pvoComProc.pufnc_DBNullToString(vdrSel("kanja_id"), ""), PVS_SDL, CType(vdrSel("sdl_chosa_ymd"), Date), vsdt_SdlHyojun)
                    End If

                    With poE.Graphics
                        '印刷年月日
                        .DrawString("印刷年月日:", _
                                    New Font("ＭＳ ゴシック", 9, FontStyle.Regular), _
                                    Brushes.Black, 160, 2)
                        ' In a custom date format, "/" stands for the current culture's date
                        ' separator and yy is the two-digit year.
                        .DrawString(Now.ToString("yy/MM/dd"), _
                                    New Font("ＭＳ ゴシック", 9, FontStyle.Regular), _
                                    Brushes.Black, 185, 2)

                        '調査年度
                        .DrawString("調査年度:        　　年", _
                                    New Font("ＭＳ ゴシック", 9, FontStyle.Regular), _
                                    Brushes.Black, 160, 7)
                        ' The row value reaches DrawString through a late-bound conversion to
                        ' String. A DBNull there raises InvalidCastException, so chosa_nen,
                        ' kanja_id, kanja_nm, seibetsu_nm, byomei and shogaimei must hold values.
                        .DrawString(vdrSel("chosa_nen"), _
                                    New Font("ＭＳ ゴシック", 9, FontStyle.Regular), _
                                    Brushes.Black, 185, 7)
                        '調査票詳細
                        .DrawString("調査票詳細", _
                                    New Font("ＭＳ ゴシック", 18, FontStyle.Regular), _
                                    Brushes.Black, 17, 7)

                        ' The id starts at x 17 and the " - " branch number at 27.5, which leaves
                        ' 10.5 mm for the id. At 10 pt a half-width character is about 1.76 mm, so
                        ' that is room for about six characters.
                        .DrawString(vdrSel("kanja_id"), _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 22)
                        ' The branch number is joined to " - " with the & operator and drawn as
                        ' one string. An id of 123456 with branch 2 reads "123456 - 2", and the "
                        ' - " starts where the id's 10.5 mm slot ends.
                        .DrawString(" - " & vdrSel("eda_no"), _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 27.5, 22)

                        '患者名称
                        .DrawString(vdrSel("kanja_nm"), _
                                    New Font("ＭＳ ゴシック", 14, FontStyle.Regular), _
                                    Brushes.Black, 37, 20.5)

                        ' A 0.4 mm rule at y 26 closes the id and name line and runs from x 17 to
                        ' 165. The 14 pt name starts at y 20.5 and has an em of about 4.9 mm, so
                        ' it ends near 25.4, just above this rule.
                        .DrawLine(New Pen(Color.Black, 0.4), 17, 26, 165, 26)

                        '年齢
                        .DrawString("年　齢:　　 歳", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 28)
                        ' A missing, unparsable or future birth date gives an age of 0.
                        If IsDate(vdrSel("birth_ymd")) Then
                            ' The late-bound comparison with Now includes the time of day. A birth
                            ' date of today at 00:00 still counts as earlier and goes to
                            ' pufnc_Nenrei. Only a date after the current moment takes the 0
                            ' branch.
                            If vdrSel("birth_ymd") < Now Then
                                vi_Age = pvoComProc.pufnc_Nenrei(vdrSel("birth_ymd"), Now)
                            Else
                                vi_Age = 0
                            End If
                        Else
                            vi_Age = 0
                        End If

                        ' The "###" format drops leading zeros and prints nothing for 0. So
                        ' {0,3:###} gives " 45" for 45 and three spaces for 0, which means an age
                        ' of 0 shows as blank.
                        .DrawString(String.Format("{0,3:###}", vi_Age), _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 32, 28)

                        '性別
                        .DrawString("性　別:", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 50, 28)
                        .DrawString(vdrSel("seibetsu_nm"), _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 63, 28)

                        '病名
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 32, 73, 32)
                        ' The disease-name row sits between the short rule at y 32, which spans
                        ' only x 17 to 73, and the full-width rule at 40. Its label is seven
                        ' half-width units and ends near x 29.3, so the value starts at 32.
                        .DrawString("病　名:", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 36)
                        ' byomei is drawn at 9 pt, one point smaller than its label. DrawString at
                        ' a single point neither wraps nor clips, so a long name runs on to the
                        ' right on one line.
                        .DrawString(vdrSel("byomei"), _
                                    New Font("ＭＳ ゴシック", 9, FontStyle.Regular), _
                                    Brushes.Black, 32, 36)

                        '障害名
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 40, 196, 40)
                        ' The disability-name row uses the band from y 40 to 47, with its text at
                        ' 43, 3 mm below the top rule. Its value again starts at x 32 in 9 pt.
                        .DrawString("障害名:", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 43)

                        ' Like byomei, this is one unwrapped line. Nothing below the rule at 47
                        ' moves to make room for a long value.
                        .DrawString(vdrSel("shogaimei"), _
                                    New Font("ＭＳ ゴシック", 9, FontStyle.Regular), _
                                    Brushes.Black, 32, 43)
                        ' The full-width rule at y 47 ends the patient block. The BI heading
                        ' follows at 52.5, and each domain box starts 4.5 mm under its heading, at
                        ' 57, 92 and 127.
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 47, 196, 47)

                        'BI調査結果_当人の領域値 4桁(小数点含む)、標準値 4桁(小数点含む)
                        '                         (標準偏差)
                        .DrawString("◆BI 調査結果", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 52.5)
                        ' The BI domain box spans x 17 to 195 (17 + 178) and y 57 to 85. It holds
                        ' four 7 mm rows: header, own value, standard value and deviation. The
                        ' rules at 64, 71 and 78, and the text placed 1.8 mm below each row top,
                        ' depend on that 7 mm pitch.
                        .DrawRectangle(New Pen(Color.Black, 0.4), 17, 57, 178, 28)
                        ' This header rule is 0.4 mm, like the box outline, which sets the header
                        ' row apart. The two value-row rules below it are 0.2 mm.
                        .DrawLine(New Pen(Color.Black, 0.4), 17, 64, 195, 64)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 71, 195, 71)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 78, 195, 78)

                        ' The rules at 48, 98 and 148 split the value area into three 50 mm
                        ' columns: self-care, mobility and total.
                        .DrawLine(New Pen(Color.Black, 0.4), 48, 57, 48, 85)
                        ' The 0.2 mm rules at 98 and 148 separate the value columns. The 0.4 mm
                        ' rule at 48 sets off the row-label column, which is 31 mm wide from x 17.
                        .DrawLine(New Pen(Color.Black, 0.2), 98, 57, 98, 85)
                        ' The last column runs from 148 to the box edge at 195, so it is 47 mm
                        ' wide rather than 50.
                        .DrawLine(New Pen(Color.Black, 0.2), 148, 57, 148, 85)

                        ' Self-care 0-60 plus mobility 0-40 gives the total's 0-100. If one range
                        ' label changes, the total label must change with it.
                        .DrawString("セルフケア[0-60]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, CType(60.0, Single), CType(58.8, Single))

                        ' Column headers use the proportional ＭＳ Ｐゴシック face, so their widths are
                        ' not the half-width multiples of the fixed ＭＳ ゴシック values. Each label has
                        ' its own x: 60 in the 48-98 column, 114 in 98-148 and 161 in 148-195,
                        ' which is 12 to 16 mm from each column's left rule.
                        .DrawString("移　動[0-40]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, CType(114, Single), CType(58.8, Single))

                        ' The CType(..., Single) wrapping only gives the literals the Single type
                        ' that this DrawString overload takes for x and y. It does not change the
                        ' position.
                        .DrawString("合計点[0-100]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, CType(161, Single), CType(58.8, Single))

                        ' Row labels all start at x 19, 2 mm inside the box, in the 31 mm label
                        ' column to the left of the rule at 48.
                        .DrawString("当人の領域値", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 65.8)
                        ' This is the row filled from vsdt_Hyojun columns st1 to st3. It stays
                        ' empty when that table has no rows.
                        .DrawString("標準値", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 72.8)

                        ' This marks the row filled from columns sth1 to sth3, whose numbers are
                        ' drawn inside the brackets that follow.
                        .DrawString("(標準偏差)", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 79.8)
                        ' The empty brackets are drawn first, and the deviation is drawn later at
                        ' the same y and inside them. The bracket is about 21 mm wide (12 spaces
                        ' plus both brackets) starting at x 60, and a four-character value at x 69
                        ' ends near x 76, so it sits inside.
                        .DrawString("(            )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 60, 79.8)

                        ' The mobility bracket starts at x 110 and is about 21 mm wide, so it ends
                        ' near 131 and holds the value drawn at 120 or 121.
                        .DrawString("(            )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 110, 79.8)

                        ' The total bracket starts at 159 and ends near 180. A five-character
                        ' total drawn from 168 ends near 176.8, so it stays inside.
                        .DrawString("(            )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 159, 79.8)

                        '当人の領域値_セルフケア 4桁(小数点含む)
                        'bi_1 4桁

                        vs_wareki = pvfnc_StringCenter(4, vdrSel("bi_1"), "")
                        ' The first argument is the field width in characters. A result shorter
                        ' than that width is drawn 1 mm further right (x 70 instead of 69). Every
                        ' value cell below repeats this pair of x positions for its own column.
                        ' vs_wareki is one scratch string reused for every cell, so each cell must
                        ' assign it before testing its length.
                        If vs_wareki.Length < 4 Then
                            ' As a worked case, a three-character result takes this branch and
                            ' starts at x 70, ending near 75.3. A four-character result takes the
                            ' other branch at 69 and ends near 76.1, so both have their centre
                            ' near x 72.5.
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 70, 65.8)
                        Else
                            ' Results of four characters or more start at 69. A result longer than
                            ' the width is still drawn in full from 69 and runs to the right.
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 69, 65.8)
                        End If
                        ' Standard values come from row 0 only. This check keeps Rows(0) from
                        ' being read on an empty table and leaves both cells blank in that case.
                        If vsdt_Hyojun.Rows.Count > 0 Then

                            ' The pattern #0.0;-#0.0;0 shows non-zero numbers with one decimal
                            ' (12.34 becomes 12.3) and zero as a bare 0.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_Hyojun.Rows(0).Item("st1"), "#0.0;-#0.0;0")
                            ' This uses the same pair of x positions as the own value, one row
                            ' lower at 72.8, so the standard value lines up under the patient's
                            ' value.
                            If vs_wareki.Length < 4 Then
                                ' Under the custom numeric format rules, 0.04 rounds to zero in
                                ' the first section and is sent to the zero section, giving "0". A
                                ' value of 5 gives "5.0", three characters. Both are shorter than
                                ' 4 and start at 70.
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 70, 72.8)
                            Else
                                ' Four-character results such as "12.3" or "-3.5" start at 69.
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 69, 72.8)
                            End If

                            ' The deviation from column sth1 reuses the scratch string and lands
                            ' at y 79.8, inside the bracket drawn at x 60 on the same line.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_Hyojun.Rows(0).Item("sth1"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 70, 79.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 69, 79.8)
                            End If
                        End If

                        ' The mobility own value comes from bi_2. Its x pair, 121 and 120, is the
                        ' self-care pair shifted 51 mm right into the 98-148 column.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("bi_2"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 121, 65.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 120, 65.8)
                        End If
                        ' Each column repeats the empty-table test, so a column's standard and
                        ' deviation cells are skipped together when vsdt_Hyojun has no rows.
                        If vsdt_Hyojun.Rows.Count > 0 Then

                            ' st2 feeds the standard row of the 98-148 column, under bi_2.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_Hyojun.Rows(0).Item("st2"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 121, 72.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 120, 72.8)
                            End If

                            ' sth2 goes in the mobility bracket that starts at x 110.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_Hyojun.Rows(0).Item("sth2"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 121, 79.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 120, 79.8)
                            End If
                        End If

                        ' The BI total uses a width of 5 because its range reaches 100, and
                        ' "100.0" is five characters. The FAI and SDL totals top out at 45 and 55,
                        ' so they keep a width of 4.
                        vs_wareki = pvfnc_StringCenter(5, vdrSel("bi_g"), "")
                        ' With a width of 5, a four-character total counts as short and starts at
                        ' 169, while a five-character one starts at 168. Both have their centre
                        ' near 172.5.
                        If vs_wareki.Length < 5 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 169, 65.8)
                        Else
                            ' Totals of five characters or more start at 168.
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 168, 65.8)
                        End If
                        If vsdt_Hyojun.Rows.Count > 0 Then
                            ' The total's standard value also uses a width of 5 with the same
                            ' pattern. A value of 100 would format as "100.0" and take the 168
                            ' position.
                            vs_wareki = pvfnc_StringCenter(5, vsdt_Hyojun.Rows(0).Item("st3"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 5 Then
                                .DrawString(vs_wareki, _
                                           New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                           Brushes.Black, 169, 72.8)
                            Else
                                .DrawString(vs_wareki, _
                                           New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                           Brushes.Black, 168, 72.8)
                            End If

                            ' sth3 lands in the bracket at x 159, which ends near 180, so even a
                            ' five-character deviation drawn from 168 fits.
                            vs_wareki = pvfnc_StringCenter(5, vsdt_Hyojun.Rows(0).Item("sth3"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 5 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 169, 79.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 168, 79.8)
                            End If
                        End If
                    End With
                    'FAI調査結果 

                    'FAI調査結果 当人の領域値 4桁(小数点含む)
                    '                       (標準偏差)
                    With poE.Graphics

                        ' The FAI heading sits at y 87.5, 2.5 mm under the BI box's bottom edge at
                        ' 85.
                        .DrawString("◆FAI 調査結果", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 87.5)
                        ' The FAI domain box repeats the BI box's 28 mm height and 7 mm rows, 35
                        ' mm lower (92 instead of 57).
                        .DrawRectangle(New Pen(Color.Black, 0.4), 17, 92, 178, 28)
                        ' The FAI header rule is 0.4 mm, like BI's. The rows below it are own
                        ' value from 99 to 106, standard from 106 to 113 and deviation from 113 to
                        ' 120.
                        .DrawLine(New Pen(Color.Black, 0.4), 17, 99, 195, 99)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 106, 195, 106)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 113, 195, 113)

                        ' Columns split at 48, 73, 96, 121, 144 and 168, giving five domains and
                        ' the total in columns 23 to 27 mm wide.
                        .DrawLine(New Pen(Color.Black, 0.4), 48, 92, 48, 120)
                        ' The columns map to the domains in order: 屋内家事 in 48-73, 屋外家事 in 73-96,
                        ' 戸外活動 in 96-121, 趣味 in 121-144, 仕事 in 144-168 and the total in 168-195.
                        ' The values follow the same order as fai_1 to fai_5, then fai_g.
                        .DrawLine(New Pen(Color.Black, 0.2), 73, 92, 73, 120)
                        .DrawLine(New Pen(Color.Black, 0.2), 96, 92, 96, 120)

                        .DrawLine(New Pen(Color.Black, 0.2), 121, 92, 121, 120)
                        ' The rule at 144 closes the 趣味 column and opens the 仕事 column.
                        .DrawLine(New Pen(Color.Black, 0.2), 144, 92, 144, 120)
                        ' The total column is the widest, at 27 mm, and its values start at 178 or
                        ' 179, about 10 mm in.
                        .DrawLine(New Pen(Color.Black, 0.2), 168, 92, 168, 120)

                        ' The domain ranges 15 + 9 + 12 + 6 + 3 add up to the total's 0-45. If one
                        ' changes, the total label must change with it.
                        .DrawString("屋内家事[0-15]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 48, 93.8)

                        ' The headers at x 48, 73 and 96 start exactly on their column rules,
                        ' while 趣味 and 仕事 start 2.5 and 3.5 mm inside theirs, at 123.5 and 147.5.
                        .DrawString("屋外家事[0-9]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 73, 93.8)

                        .DrawString("戸外活動[0-12]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 96, 93.8)

                        .DrawString("趣　味[0-6]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 123.5, 93.8)

                        ' 仕事[0-3] has the smallest range. Its column runs from 144 to 168.
                        .DrawString("仕　事[0-3]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 147.5, 93.8)

                        ' 合計点[0-45] starts at 171, 3 mm inside the rule at 168.
                        .DrawString("合計点[0-45]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 171, 93.8)

                        ' The standard and deviation rows of the FAI box are filled from
                        ' vsdt_FaiHyojun, which can be empty on its own while the BI table holds a
                        ' row.
                        .DrawString("当人の領域値", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 100.8)
                        .DrawString("標準値", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 107.8)

                        .DrawString("(標準偏差)", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 114.8)
                        ' These brackets hold eight spaces rather than twelve because the FAI
                        ' columns are about half as wide as the BI ones. A four-character value at
                        ' x 56 still lands inside the bracket that starts at 51.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 51, 114.8)

                        ' The second FAI bracket is at x 75 and holds the fai_2 deviation drawn at
                        ' 80 or 81.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 75, 114.88)

                        ' The third bracket is at 99, for the value drawn at 104 or 105.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 99, 114.8)

                        ' The fourth bracket is at 123, for the value drawn at 129 or 130.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 123, 114.8)

                        ' The fifth bracket is at 147, for the value drawn at 152 or 153.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 147, 114.8)

                        ' The total bracket is at 173. An eight-space bracket is ten half-width
                        ' characters, about 17.6 mm at 10 pt, so it ends near 190.6 and holds the
                        ' deviation drawn at 178 or 179.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 173, 114.8)

                        ' fai_1 is drawn at 56 or 57, 8 to 9 mm into the 48-73 column. Its
                        ' standard and deviation cells below use the same two positions.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("fai_1"), "")
                        ' A length below 4 means three characters or fewer, such as "9.0" or "12".
                        ' Such text starts 1 mm further right, at 57.
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 57, 100.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 56, 100.8)
                        End If
                        ' Every FAI standard cell checks vsdt_FaiHyojun, not vsdt_Hyojun, so a
                        ' failed FAI lookup blanks only this box.
                        If vsdt_FaiHyojun.Rows.Count > 0 Then
                            ' st1 of the FAI table fills the first domain's standard cell. The FAI
                            ' columns run from st1 to st5 for the domains and st6 for the total.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("st1"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 57, 107.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 56, 107.8)
                            End If

                            ' sth1 is drawn at y 114.8, inside the bracket that starts at 51.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("sth1"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 57, 114.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 56, 114.8)
                            End If
                        End If

                        ' fai_2 and its standard values use 80 and 81, 7 to 8 mm into the 73-96
                        ' column.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("fai_2"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 81, 100.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 80, 100.8)
                        End If
                        If vsdt_FaiHyojun.Rows.Count > 0 Then
                            ' st2 pairs with fai_2 in the same column.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("st2"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 81, 107.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 80, 107.8)
                            End If

                            ' sth2 lands in the bracket at x 75.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("sth2"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 81, 114.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 80, 114.8)
                            End If
                        End If

                        ' fai_3 uses 104 and 105 in the 96-121 column.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("fai_3"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 105, 100.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 104, 100.8)
                        End If
                        If vsdt_FaiHyojun.Rows.Count > 0 Then
                            ' st3 pairs with fai_3 in the same column.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("st3"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 105, 107.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 104, 107.8)
                            End If

                            ' sth3 lands in the bracket at x 99.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("sth3"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 105, 114.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 104, 114.8)
                            End If
                        End If

                        ' fai_4 uses 129 and 130 in the 121-144 column.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("fai_4"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 130, 100.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 129, 100.8)
                        End If

                        ' st4 and sth4 follow with the same x pair.
                        If vsdt_FaiHyojun.Rows.Count > 0 Then
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("st4"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 130, 107.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 129, 107.8)
                            End If

                            ' sth4 lands in the bracket at x 123.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("sth4"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 130, 114.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 129, 114.8)
                            End If
                        End If

                        ' fai_5 uses 152 and 153 in the 144-168 column.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("fai_5"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 153, 100.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 152, 100.8)
                        End If
                        If vsdt_FaiHyojun.Rows.Count > 0 Then
                            ' st5 pairs with fai_5.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("st5"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 153, 107.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 152, 107.8)
                            End If

                            ' sth5 lands in the bracket at x 147.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("sth5"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 153, 114.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 152, 114.8)
                            End If
                        End If

                        ' The FAI total keeps a width of 4 and uses 178 and 179 in the 168-195
                        ' column. A five-character result would take the 178 branch and run about
                        ' 8.8 mm, to near 186.8, which is still inside the box.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("fai_g"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 179, 100.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 178, 100.8)
                        End If

                        ' st6 is the total's standard value. The FAI table is therefore read for
                        ' six st and six sth columns, against three of each for BI.
                        If vsdt_FaiHyojun.Rows.Count > 0 Then
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("st6"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 179, 107.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 178, 107.8)
                            End If

                            ' sth6 lands in the total bracket at x 173.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_FaiHyojun.Rows(0).Item("sth6"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 179, 114.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 178, 114.8)
                            End If
                        End If

                        '------------------------------------------------------------
                        'SDL調査結果

                        'SDL調査結果 当人の領域値 4桁(小数点含む)
                        '                       (標準偏差)
                        .DrawString("◆SDL 調査結果", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 122.5)
                        ' The SDL box is 31 mm high instead of 28. Its header row runs from 127 to
                        ' 137 (10 mm) to fit both a label line and a range line. The three value
                        ' rows keep the 7 mm pitch.
                        .DrawRectangle(New Pen(Color.Black, 0.4), 17, 127, 178, 31)
                        ' The box's bottom edge is at 158, which is 127 + 31. The rules at 144 and
                        ' 151 split the three value rows below the header rule.
                        .DrawLine(New Pen(Color.Black, 0.4), 17, 137, 195, 137)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 144, 195, 144)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 151, 195, 151)

                        ' The vertical rules run the full 31 mm, from 127 to 158, through the
                        ' taller header row.
                        .DrawLine(New Pen(Color.Black, 0.4), 48, 127, 48, 158)
                        ' The second rule is at 69, not 73 as in FAI. So SDL's first domain column
                        ' is 21 mm (48-69) and its second is 27 mm (69-96). The later rules match
                        ' FAI's.
                        .DrawLine(New Pen(Color.Black, 0.2), 69, 127, 69, 158)
                        .DrawLine(New Pen(Color.Black, 0.2), 96, 127, 96, 158)

                        .DrawLine(New Pen(Color.Black, 0.2), 121, 127, 121, 158)
                        .DrawLine(New Pen(Color.Black, 0.2), 144, 127, 144, 158)
                        .DrawLine(New Pen(Color.Black, 0.2), 168, 127, 168, 158)

                        ' The domain minima 4 + 2 + 2 + 2 + 1 = 11 and maxima 20 + 10 + 10 + 10 +
                        ' 5 = 55 make up the total's [11-55]. The minimum of 11 also equals the
                        ' number of SDL items listed lower on the page.
                        .DrawString("健康障害", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 51, 128.5)
                        ' The range labels sit on a second header line at 132.5, 4 mm below the
                        ' names at 128.5, inside the 10 mm header row.
                        .DrawString("[4-20]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 53, 132.5)

                        ' 生活活動と環境 is the longest header name. Its column, 69 to 96, is the widest
                        ' domain column at 27 mm.
                        .DrawString("生活活動と環境", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 70, 128.5)
                        .DrawString("[2-10]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 77, 132.5)

                        ' 社会経済状況 starts at 97.5, 1.5 mm inside the rule at 96. Its range label
                        ' below starts at 103.
                        .DrawString("社会経済状況", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 97.5, 128.5)
                        .DrawString("[2-10]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 103, 132.5)

                        ' 精神的安定 at 123.5 and 社会的交流 at 146.5 each start 2.5 mm inside their rules
                        ' at 121 and 144.
                        .DrawString("精神的安定", _
                            New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                            Brushes.Black, 123.5, 128.5)
                        .DrawString("[2-10]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 127.5, 132.5)

                        .DrawString("社会的交流", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 146.5, 128.5)
                        .DrawString("[1-5]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 151.5, 132.5)

                        .DrawString("合計点", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 176, 128.5)
                        .DrawString("[11-55]", _
                                    New Font("ＭＳ Ｐゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 175.5, 132.5)

                        ' The SDL value rows are at 138.8, 145.8 and 152.8, each 1.8 mm below the
                        ' rules at 137, 144 and 151.
                        .DrawString("当人の領域値", _
                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                            Brushes.Black, 19, 138.8)
                        .DrawString("標準値", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 145.8)

                        .DrawString("(標準偏差)", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 152.8)
                        ' The first SDL bracket is at 49, just past the rule at 48, because the
                        ' first column is only 21 mm. A bracket of about 17.6 mm ends near 66.6,
                        ' before the rule at 69.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 49, 152.8)

                        ' The second bracket is at x 73, for the value drawn at 79 or 80.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 73, 152.88)

                        ' The brackets at 99, 123, 147 and 173 repeat the FAI positions, because
                        ' the column rules from 96 onward are the same.
                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 99, 152.8)

                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 123, 152.8)

                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 147, 152.8)

                        .DrawString("(        )", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 173, 152.8)

                        ' sdl_1 uses 54 and 55, 6 to 7 mm into the 48-69 column. A four-character
                        ' value drawn from 54 ends near 61.1, under the bracket that starts at 49.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("sdl_1"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 55, 138.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 54, 138.8)
                        End If
                        ' SDL standard cells test vsdt_SdlHyojun, so each of the three boxes falls
                        ' back to blank on its own.
                        If vsdt_SdlHyojun.Rows.Count > 0 Then
                            ' st1 of the SDL table fills the first domain's standard cell.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("st1"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 55, 145.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 54, 145.8)
                            End If

                            ' sth1 lands inside the bracket at 49.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("sth1"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 55, 152.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 54, 152.8)
                            End If
                        End If

                        ' sdl_2 uses 79 and 80. FAI's second column used 80 and 81, so the SDL
                        ' pair sits 1 mm further left.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("sdl_2"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 80, 138.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 79, 138.8)
                        End If
                        If vsdt_SdlHyojun.Rows.Count > 0 Then
                            ' st2 pairs with sdl_2.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("st2"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 80, 145.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 79, 145.8)
                            End If

                            ' sth2 lands inside the bracket at 73.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("sth2"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 80, 152.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 79, 152.8)
                            End If
                        End If

                        ' From the third column on, the SDL x pairs (104/105, 129/130, 152/153 and
                        ' 178/179) are the same as FAI's.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("sdl_3"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 105, 138.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 104, 138.8)
                        End If
                        If vsdt_SdlHyojun.Rows.Count > 0 Then
                            ' st3 pairs with sdl_3 in the 96-121 column.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("st3"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 105, 145.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 104, 145.8)
                            End If

                            ' sth3 lands in the bracket at x 99.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("sth3"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 105, 152.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 104, 152.8)
                            End If
                        End If

                        ' sdl_4 uses 129 and 130 in the 121-144 column.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("sdl_4"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 130, 138.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 129, 138.8)
                        End If
                        If vsdt_SdlHyojun.Rows.Count > 0 Then
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("st4"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 130, 145.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 129, 145.8)
                            End If

                            ' sth4 lands in the bracket at x 123.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("sth4"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 130, 152.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 129, 152.8)
                            End If
                        End If

                        ' sdl_5 uses 152 and 153 in the 144-168 column.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("sdl_5"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 153, 138.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 152, 138.8)
                        End If
                        If vsdt_SdlHyojun.Rows.Count > 0 Then
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("st5"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 153, 145.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 152, 145.8)
                            End If

                            ' sth5 lands in the bracket at x 147.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("sth5"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 153, 152.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 152, 152.8)
                            End If
                        End If

                        ' The SDL total keeps a width of 4 at 178 and 179, like FAI.
                        vs_wareki = pvfnc_StringCenter(4, vdrSel("sdl_g"), "")
                        If vs_wareki.Length < 4 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 179, 138.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 178, 138.8)
                        End If
                        If vsdt_SdlHyojun.Rows.Count > 0 Then
                            ' st6 is the SDL total's standard value, read from the same row 0 as
                            ' st1 to st5.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("st6"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 179, 145.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 178, 145.8)
                            End If

                            ' sth6 lands in the total bracket at 173.
                            vs_wareki = pvfnc_StringCenter(4, vsdt_SdlHyojun.Rows(0).Item("sth6"), "#0.0;-#0.0;0")
                            If vs_wareki.Length < 4 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 179, 152.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 178, 152.8)
                            End If
                        End If


                        'BI調査結果_項目 
                        '-------------------------------------------------------------------
                        'BI調査結果_調査結果 調査日:9桁(和暦で) BI-1:2桁
                        '-------------------------------------------------------------------

                        .DrawString("◆BI 調査結果", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 165)

                        ' The item lists start at y 165, 7 mm below the SDL box's bottom at 158.
                        ' Each list has its heading at 165, its date line at 170 and its box
                        ' starting at 175.
                        .DrawString("調査日：", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 17, 170)

                        ' The survey date goes to the era conversion as its ToString text, which
                        ' follows the current culture. vs_ChosaYMD is cleared first, so that if
                        ' the call leaves it unassigned, a date from an earlier section is not
                        ' drawn again.
                        If Not IsDBNull(vdrSel("bi_chosa_ymd")) AndAlso IsDate(vdrSel("bi_chosa_ymd")) Then
                            ' The converted text goes to x 35, 18 mm right of the section edge at
                            ' 17. FAI and SDL use the same 18 mm offset: 96 from 78 and 157 from
                            ' 139.
                            vs_ChosaYMD = ""
                            ' The third argument, vs_ChosaYMD, receives the text that is drawn.
                            ' The first argument is the pattern string, which is the same for all
                            ' three sections.
                            Call pvoComProc.pufnc_SeirekiToWareki("AA00年00月00日", vdrSel("bi_chosa_ymd").ToString, vs_ChosaYMD)
                            .DrawString(vs_ChosaYMD, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 35, 170)
                        End If

                        ' The BI item box has 15 rows of 7 mm (105 mm) for 13 numbered items plus
                        ' the two unnumbered sub-rows. Its rules run from 182 down to 280, and the
                        ' answer column starts at x 58.
                        .DrawRectangle(New Pen(Color.Black, 0.4), 17, 175, 56, 105)
                        ' Rules every 7 mm from 182 to 273 separate the 15 rows. Rows are counted
                        ' from the top, and row k starts at 175 + 7k.
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 182, 73, 182)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 189, 73, 189)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 196, 73, 196)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 203, 73, 203)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 210, 73, 210)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 217, 73, 217)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 224, 73, 224)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 231, 73, 231)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 238, 73, 238)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 245, 73, 245)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 252, 73, 252)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 259, 73, 259)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 266, 73, 266)
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 273, 73, 273)
                        ' The rule at 280 lies on the box's bottom edge (175 + 105), so it is
                        ' drawn a second time in 0.2 mm over the 0.4 mm outline.
                        .DrawLine(New Pen(Color.Black, 0.2), 17, 280, 73, 280)

                        ' The answer column runs from 58 to 73, which is 15 mm. A two-character
                        ' answer drawn at x 63 ends near 66.5.
                        .DrawLine(New Pen(Color.Black, 0.2), 58, 175, 58, 280)

                        ' Each label sits 1.8 mm below its row's top rule (176.8 for the row from
                        ' 175 to 182). The answers use the same y.
                        .DrawString("1.食事", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 176.8)
                        ' Label y follows the row index: row k has its text at 176.8 + 7k, so 2.整容
                        ' in row 1 is at 183.8.
                        .DrawString("2.整容", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 183.8)
                        .DrawString("3.入浴", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 190.8)
                        .DrawString("4.上半身更衣", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 197.8)
                        .DrawString("5.下半身更衣", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 204.8)
                        ' The two leading half-width spaces indent this sub-row under "5.", whose
                        ' number and dot take two characters. Its answer comes from bi_q051.
                        .DrawString("  装具義肢装着", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 211.8)
                        ' Numbering resumes at 6 in row 6, at 176.8 + 42 = 218.8, one row lower
                        ' than it would be without the sub-row.
                        .DrawString("6.トイレ動作", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 218.8)
                        .DrawString("7.排尿管理", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 225.8)
                        .DrawString("8.排便管理", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 232.8)
                        .DrawString("9.椅子移乗", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 239.8)
                        .DrawString("10.便器移乗", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 246.8)
                        .DrawString("11.浴槽の出入り", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 253.8)
                        .DrawString("12.平行歩行", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 260.8)
                        ' The three leading spaces match the width of "12.", so 車椅子駆動 lines up
                        ' with 平行歩行 above it. Its answer comes from bi_q121.
                        .DrawString("   車椅子駆動", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 267.8)
                        ' 13.階段昇降 is row 14, the last row, at 176.8 + 98 = 274.8.
                        .DrawString("13.階段昇降", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 19, 274.8)

                        'BI調査結果_調査結果  1.食事 BI-Q010  2桁 
                        'BI調査結果_調査結果  2.整容 BI-Q020  2桁 
                        'BI調査結果_調査結果  3.入浴 BI-Q030  2桁 
                        'BI調査結果_調査結果  4.上半身更衣 BI-Q040  2桁 
                        'BI調査結果_調査結果  5.下半身更衣 BI-Q050  2桁 
                        'BI調査結果_調査結果  　装具義肢装着 BI-Q051  2桁 
                        'BI調査結果_調査結果  6.トイレ動作 BI-Q060  2桁 
                        'BI調査結果_調査結果  7.排尿管理 BI-Q070  2桁 
                        'BI調査結果_調査結果  8.排便管理 BI-Q080  2桁 
                        'BI調査結果_調査結果  9.椅子移乗 BI-Q090  2桁 
                        'BI調査結果_調査結果  10.便器移乗 BI-Q100  2桁 
                        'BI調査結果_調査結果  11.浴槽の出入り BI-Q110  2桁 
                        'BI調査結果_調査結果  12.平行歩行 BI-Q120  2桁 
                        'BI調査結果_調査結果     車椅子駆動 BI-Q121  2桁 
                        'BI調査結果_調査結果  13.階段昇降 BI-Q130  2桁 

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q010"), "")
                        ' Item answers use a width of 2. A one-character answer is drawn at x 64
                        ' instead of 63.
                        If vs_wareki.Length < 2 Then
                            ' A one-character answer starts at 64 and ends near 65.8, with its
                            ' centre near 64.9. This is close to the 64.8 centre of a
                            ' two-character answer drawn from 63.
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 176.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 176.8)
                        End If

                        ' Each answer is drawn at its label's y, so bi_q020 goes with row 1 at
                        ' 183.8.
                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q020"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 183.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 183.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q030"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 190.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 190.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q040"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 197.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 197.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q050"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 204.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 204.8)
                        End If

                        ' This sub-row prints its answer only when bi_q051kbn is present and not
                        ' 0; otherwise a "-" fills the cell. The DBNull test comes first, and
                        ' AndAlso keeps the <> 0 comparison from running on DBNull.
                        If Not IsDBNull(vdrSel("bi_q051kbn")) AndAlso vdrSel("bi_q051kbn") <> 0 Then
                            ' When the flag is present and non-zero, bi_q051 is laid out exactly
                            ' like the numbered items, with the same width of 2 and the same x
                            ' pair.
                            vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q051"), "")
                            If vs_wareki.Length < 2 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 64, 211.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 63, 211.8)
                            End If
                        Else
                            ' The dash is one character and uses the short-answer position, x 64,
                            ' so it lines up with one-character answers in the column.
                            .DrawString("-", _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 211.8)
                        End If


                        ' bi_q060 belongs to row 6, at 218.8, after the sub-row.
                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q060"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 218.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 218.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q070"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 225.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 225.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q080"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 232.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 232.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q090"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 239.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 239.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q100"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 246.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 246.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q110"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 253.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 253.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q120"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 260.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 260.8)
                        End If

                        ' The same rule applies to this sub-row, driven by bi_q121kbn.
                        If Not IsDBNull(vdrSel("bi_q121kbn")) AndAlso vdrSel("bi_q121kbn") <> 0 Then
                            ' bi_q121 is handled like bi_q051. Each sub-row depends only on its
                            ' own kbn column, never on the other one.
                            vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q121"), "")
                            If vs_wareki.Length < 2 Then
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 64, 267.8)
                            Else
                                .DrawString(vs_wareki, _
                                            New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                            Brushes.Black, 63, 267.8)
                            End If
                        Else
                            .DrawString("-", _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 267.8)
                        End If

                        ' bi_q130 is the last BI answer, at 274.8 in row 14.
                        vs_wareki = pvfnc_StringCenter(2, vdrSel("bi_q130"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 64, 274.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 63, 274.8)
                        End If

                        '-------------------------------------------------------------------
                        'FAI調査結果_項目
                        '-------------------------------------------------------------------
                        '1.食事・用意
                        '2.食事・後片付け
                        '3.洗濯
                        '4.掃除・整頓
                        '5.力仕事
                        '6.買い物
                        '7.外出
                        '8.屋外歩行
                        '9.趣味
                        '10.交通手段
                        '11.旅行
                        '12.庭仕事
                        '13.家・車の手入れ
                        '14.読書
                        '15.仕事

                        'FAI調査結果_調査結果
                        '-------------------------------------------------------------------
                        'FAI調査結果_調査結果 調査日:9桁(和暦で)
                        'FAI調査結果_調査結果  1.食事・用意 FAI-Q010  2桁 
                        'FAI調査結果_調査結果  2.食事・後片付け FAI-Q020  2桁 
                        'FAI調査結果_調査結果  3.洗濯 FAI-Q030  2桁 
                        'FAI調査結果_調査結果  4.掃除・整頓 FAI-Q040  2桁 
                        'FAI調査結果_調査結果  5.力仕事 FAI-Q050  2桁 
                        'FAI調査結果_調査結果  6.買い物 FAI-Q060  2桁 
                        'FAI調査結果_調査結果  7.外出 FAI-Q070  2桁 
                        'FAI調査結果_調査結果  8.屋外歩行 FAI-Q080  2桁 
                        'FAI調査結果_調査結果  9.趣味 FAI-Q090  2桁 
                        'FAI調査結果_調査結果  10.交通手段 FAI-Q100  2桁 
                        'FAI調査結果_調査結果  11.旅行 FAI-Q110  2桁 
                        'FAI調査結果_調査結果  12.庭仕事 FAI-Q120  2桁 
                        'FAI調査結果_調査結果  13.家・車の手入れ FAI-Q130  2桁 
                        'FAI調査結果_調査結果  14.読書 FAI-Q140  2桁 
                        'FAI調査結果_調査結果  15.仕事 FAI-Q150  2桁 

                        .DrawString("◆FAI 調査結果", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 78, 165)

                        ' The FAI list's heading and date label are at x 78, the left edge of the
                        ' middle item box.
                        .DrawString("調査日：", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 78, 170)

                        ' This is the same guard as for BI. Converted text is produced only for a
                        ' value that is not DBNull and parses as a date; otherwise the space after
                        ' 調査日： stays empty.
                        If Not IsDBNull(vdrSel("fai_chosa_ymd")) AndAlso IsDate(vdrSel("fai_chosa_ymd")) Then
                            vs_ChosaYMD = ""
                            Call pvoComProc.pufnc_SeirekiToWareki("AA00年00月00日", vdrSel("fai_chosa_ymd").ToString, vs_ChosaYMD)
                            .DrawString(vs_ChosaYMD, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 96, 170)
                        End If

                        ' The FAI item box mirrors the BI item box 61 mm further right (78 instead
                        ' of 17). It has the same 15 rows of 7 mm, and its answer column starts at
                        ' x 119.
                        .DrawRectangle(New Pen(Color.Black, 0.4), 78, 175, 56, 105)
                        ' The FAI item rules cover x 78 to 134, which is 56 mm, the same width as
                        ' the BI box.
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 182, 134, 182)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 189, 134, 189)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 196, 134, 196)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 203, 134, 203)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 210, 134, 210)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 217, 134, 217)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 224, 134, 224)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 231, 134, 231)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 238, 134, 238)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 245, 134, 245)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 252, 134, 252)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 259, 134, 259)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 266, 134, 266)
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 273, 134, 273)
                        ' As with BI, the rule at 280 coincides with the box's bottom edge.
                        .DrawLine(New Pen(Color.Black, 0.2), 78, 280, 134, 280)

                        ' The FAI answer column runs from 119 to 134, 15 mm, which matches BI's 58
                        ' to 73 shifted by 61 mm.
                        .DrawLine(New Pen(Color.Black, 0.2), 119, 175, 119, 280)

                        ' FAI labels start at x 80, 2 mm inside the box. All 15 rows hold numbered
                        ' items, so no sub-row test applies here.
                        .DrawString("1.食事・用意", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 176.8)
                        .DrawString("2.食事・後片付け", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 183.8)
                        .DrawString("3.洗濯", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 190.8)
                        .DrawString("4.掃除・整頓", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 197.8)
                        .DrawString("5.力仕事", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 204.8)
                        .DrawString("6.買い物", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 211.8)
                        .DrawString("7.外出", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 218.8)
                        .DrawString("8.屋外歩行", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 225.8)
                        .DrawString("9.趣味", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 232.8)
                        .DrawString("10.交通手段", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 239.8)
                        .DrawString("11.旅行", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 246.8)
                        .DrawString("12.庭仕事", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 253.8)
                        ' 13.家・車の手入れ is among the longest labels. It is 17 half-width units, about
                        ' 30 mm at 10 pt, so from x 80 it ends near 110, before the answer rule at
                        ' 119.
                        .DrawString("13.家・車の手入れ", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 260.8)
                        .DrawString("14.読書", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 267.8)
                        .DrawString("15.仕事", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 80, 274.8)

                        ' FAI answers use 124 and 125, the BI pair of 63 and 64 shifted 61 mm.
                        ' fai_q010 to fai_q150 map to rows 0 to 14 in order.
                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q010"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 176.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 176.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q020"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 183.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 183.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q030"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 190.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 190.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q040"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 197.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 197.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q050"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 204.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 204.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q060"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 211.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 211.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q070"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 218.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 218.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q080"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 225.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 225.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q090"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 232.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 232.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q100"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 239.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 239.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q110"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 246.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 246.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q120"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 253.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 253.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q130"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 260.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 260.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q140"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 267.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 267.8)
                        End If

                        ' fai_q150 fills the last row, at 274.8.
                        vs_wareki = pvfnc_StringCenter(2, vdrSel("fai_q150"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 125, 274.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 124, 274.8)
                        End If

                        'SDL調査結果

                        'SDL調査結果_項目
                        '-------------------------------------------------------------------
                        '1.体の健康	
                        '2.心の状態	
                        '3.身の回り	
                        '4.移動		
                        '5.家事		
                        '6.住居		
                        '7.家族関係	
                        '8.趣味･ﾚｸﾘｴｰｼｮﾝ	
                        '9.社会的交流	
                        '10.年金･補償･蓄え	
                        '11.職業	
                        'SDL調査結果_調査項目
                        '-------------------------------------------------------------------
                        'SDL調査結果_調査項目 調査日:9桁(和暦で)
                        'SDL調査結果_調査項目  1.体の健康 SDL-Q010  2桁 
                        'SDL調査結果_調査項目  2.心の状態 SDL-Q020  2桁 
                        'SDL調査結果_調査項目  3.身の回り SDL-Q030  2桁 
                        'SDL調査結果_調査項目  4.移動 SDL-Q040  2桁 
                        'SDL調査結果_調査項目  5.家事 SDL-Q050  2桁 
                        'SDL調査結果_調査項目  6.住居 SDL-Q060  2桁 
                        'SDL調査結果_調査項目  7.家族関係 SDL-Q070  2桁 
                        'SDL調査結果_調査項目  8.趣味･ﾚｸﾘｴｰｼｮﾝ SDL-Q080  2桁 
                        'SDL調査結果_調査項目  9.社会的交流 SDL-Q090  2桁 
                        'SDL調査結果_調査項目  10.年金･補償･蓄え SDL-Q100  2桁 
                        'SDL調査結果_調査項目  11.職業 SDL-Q110  2桁 

                        .DrawString("◆SDL 調査結果", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 139, 165)

                        ' The SDL list's heading and date label are at x 139, the left edge of the
                        ' right item box.
                        .DrawString("調査日：", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 139, 170)

                        ' This is the same DBNull and IsDate guard. The converted text is drawn at
                        ' x 157.
                        If Not IsDBNull(vdrSel("sdl_chosa_ymd")) AndAlso IsDate(vdrSel("sdl_chosa_ymd")) Then
                            vs_ChosaYMD = ""
                            Call pvoComProc.pufnc_SeirekiToWareki("AA00年00月00日", vdrSel("sdl_chosa_ymd").ToString, vs_ChosaYMD)
                            .DrawString(vs_ChosaYMD, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 157, 170)
                        End If

                        ' The SDL item box has 11 rows of 7 mm, which is 77 mm, so it ends at y
                        ' 252 rather than 280. The three item boxes sit side by side at x 17-73,
                        ' 78-134 and 139-195.
                        .DrawRectangle(New Pen(Color.Black, 0.4), 139, 175, 56, 77)
                        ' The SDL item rules span x 139 to 195 and stop at 252, the bottom of the
                        ' eleventh row.
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 182, 195, 182)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 189, 195, 189)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 196, 195, 196)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 203, 195, 203)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 210, 195, 210)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 217, 195, 217)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 224, 195, 224)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 231, 195, 231)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 238, 195, 238)
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 245, 195, 245)
                        ' The rule at 252 lies on the box's bottom edge (175 + 77).
                        .DrawLine(New Pen(Color.Black, 0.2), 139, 252, 195, 252)

                        ' The SDL answer column runs from 180 to 195, 15 mm, which matches the
                        ' other two boxes.
                        .DrawLine(New Pen(Color.Black, 0.2), 180, 175, 180, 252)

                        .DrawString("1.体の健康", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 176.8)
                        .DrawString("2.心の状態", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 183.8)
                        .DrawString("3.身の回り", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 190.8)
                        .DrawString("4.移動", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 197.8)
                        .DrawString("5.家事", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 204.8)
                        .DrawString("6.住居", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 211.8)
                        .DrawString("7.家族関係", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 218.8)
                        ' This label mixes half-width katakana and a half-width middle dot, and
                        ' each of those takes one unit rather than two. "8." is 2, 趣味 is 4, ･ is 1
                        ' and ﾚｸﾘｴｰｼｮﾝ is 8, giving 15 units. That is about 26.5 mm, ending near
                        ' 167.5.
                        .DrawString("8.趣味･ﾚｸﾘｴｰｼｮﾝ", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 225.8)
                        .DrawString("9.社会的交流", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 232.8)
                        ' 10.年金･補償･蓄え comes to 3 + 4 + 1 + 4 + 1 + 4 = 17 units. That is about 30
                        ' mm, ending near 171, before the answer rule at 180.
                        .DrawString("10.年金･補償･蓄え", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 239.8)
                        .DrawString("11.職業", _
                                    New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                    Brushes.Black, 141, 246.8)

                        ' SDL answers use 185 and 186, again 61 mm right of FAI's pair. sdl_q010
                        ' to sdl_q110 map to rows 0 to 10.
                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q010"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 176.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 176.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q020"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 183.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 183.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q030"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 190.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 190.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q040"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 197.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 197.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q050"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 204.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 204.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q060"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 211.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 211.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q070"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 218.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 218.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q080"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 225.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 225.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q090"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 232.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 232.8)
                        End If

                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q100"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 239.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 239.8)
                        End If

                        ' sdl_q110 is the last SDL answer, in row 10 at 246.8.
                        vs_wareki = pvfnc_StringCenter(2, vdrSel("sdl_q110"), "")
                        If vs_wareki.Length < 2 Then
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 186, 246.8)
                        Else
                            .DrawString(vs_wareki, _
                                        New Font("ＭＳ ゴシック", 10, FontStyle.Regular), _
                                        Brushes.Black, 185, 246.8)
                        End If

                    End With
                    ' Only a printed page advances pviPage. pviRow moves past the printed row so
                    ' the next call starts after it. Exit For skips the pviRow update at the
                    ' bottom of the loop.
                    pviPage = pviPage + 1
                    pviRow = w_PrintIdx + 1
                    Exit For
                    '2009/06/01 印刷対象 ins start ---------------------------------------
                End If
                '2009/06/01 印刷対象 ins end   ---------------------------------------

                pviRow = w_PrintIdx + 1
            Next

            ' Further pages are requested until pviPage equals pviSelRow. pviSelRow must therefore
            ' equal the number of rows to be printed. pviPage and pviRow are the only state kept
            ' between calls, and both must be reset before each print job.
            If pviPage = pviSelRow Then
                ' Worked trace with five grid rows, rows 1, 3 and 4 selected, pviSelRow 3, and
                ' pviPage and pviRow starting at 0. The first call prints row 1 and leaves pviPage
                ' 1 and pviRow 2. The second call prints row 3. The third call prints row 4,
                ' pviPage reaches 3, and HasMorePages becomes False.
                poE.HasMorePages = False
            Else
                ' A call that finds no selected row at or after pviRow draws nothing and leaves
                ' pviPage unchanged. The result here depends only on how many rows have been
                ' printed so far.
                poE.HasMorePages = True
            End If
        End If

        ' The tables are disposed on every call, and the next call creates new ones at its start.
        vsdt_Hyojun.Dispose()
        ' The FAI and SDL tables are disposed at the same point, after all drawing, so no cell
        ' reads from a disposed table.
        vsdt_FaiHyojun.Dispose()
        vsdt_SdlHyojun.Dispose()
    End Sub
End Class
