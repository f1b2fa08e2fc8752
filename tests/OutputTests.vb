Imports System.Drawing.Printing
Imports ShogaiHyoka

''' <summary>
''' The result list as the menu opens it, over two patients with BI, FAI and SDL records. Rows come
''' in year, patient, branch order: 2023-000001-1 (BI, FAI, SDL), 2023-000002-1 (BI, FAI),
''' 2024-000001-1 (BI), 2024-000002-2 (SDL).
''' </summary>
Public Class OutputTests

    ''' <summary>
    ''' Keys in the year-ID-branch form Keys() builds; a Find with no conditions returns them in
    ''' this order.
    ''' </summary>
    Private Shared ReadOnly AllKeys As String() = {"2023-000001-1", "2023-000002-1", "2024-000001-1", "2024-000002-2"}
    ''' <summary>
    ''' Set by each Run and read by Find, Keys, Tick and the steps.
    ''' </summary>
    Private _screen As HyokaOutputf01

    ''' <summary>
    ''' key is an SQL fragment for year, ID and branch; one copy of value goes to each
    ''' comma-separated item column, so SDL with 3 writes eleven 3s.
    ''' </summary>
    Private Shared Sub Record(ByVal table As String, ByVal key As String, ByVal ymd As String, ByVal items As String, ByVal value As Integer)
        TestEnv.Query($"INSERT INTO {table} (chosa_nen, kanja_id, eda_no, chosa_ymd, {items}) VALUES ({key}, '{ymd}', {String.Join(",", Enumerable.Repeat(value, items.Split(","c).Length))})")
    End Sub

    ''' <summary>Opens the screen as the menu does, runs steps on it and ends with 終了; other forms go to onOther.</summary>
    Private Function Run(ByVal steps As Action, ByVal onOther As Action(Of Form)) As List(Of String)
        TestEnv.NewWorkFolder(True)
        TestEnv.Query("INSERT INTO tm_KanjaInfo (kanja_id, kanja_nm, kanja_kana, birth_ymd, seibetsu, seibetsu_nm, byomei, shogaimei) VALUES " &
                      "('000001', '山田太郎', 'ﾔﾏﾀﾞﾀﾛｳ', '1955-05-10', '1', '男', '脳梗塞', '右片麻痺'), ('000002', '佐藤花子', 'ｻﾄｳﾊﾅｺ', '1960-08-20', '2', '女', '脊髄損傷', '対麻痺')")
        ' BI and FAI name fifteen item columns each, SDL eleven.
        Const BI As String = "q010,q020,q030,q040,q050,q051,q060,q070,q080,q090,q100,q110,q120,q121,q130"
        Const FAI As String = "q010,q020,q030,q040,q050,q060,q070,q080,q090,q100,q110,q120,q130,q140,q150"
        Const SDL As String = "q010,q020,q030,q040,q050,q060,q070,q080,q090,q100,q110"
        Record("td_Bi", "2023, '000001', 1", "2023-06-01", BI, 5)
        Record("td_Fai", "2023, '000001', 1", "2023-06-02", FAI, 2)
        Record("td_Sdl", "2023, '000001', 1", "2023-06-05", SDL, 3)
        Record("td_Bi", "2023, '000002', 1", "2023-07-10", BI, 10)
        Record("td_Fai", "2023, '000002', 1", "2023-07-11", FAI, 1)
        Record("td_Bi", "2024, '000001', 1", "2024-06-03", BI, 0)
        Record("td_Sdl", "2024, '000002', 2", "2024-01-20", SDL, 4)
        TestEnv.Query("INSERT INTO tm_Standard VALUES ('BI', '1', 60, 79, 45.5, 30.2, 75.7, 0, 0, 0, 10.1, 8.2, 15.3, 0, 0, 0)")

        _screen = New HyokaOutputf01
        Dim failure As Exception = Nothing
        Using d As New Dialogs()
            d.OnForm = Sub(f)
                           Try
                               ' Only the first failure is kept; a failing extra form is closed so
                               ' the screen's pending call can return, and the screen itself is
                               ' still ended with 終了.
                               If f Is _screen Then steps() Else onOther(f)
                           Catch ex As Exception
                               failure = If(failure, ex)
                               If f IsNot _screen Then f.Close()
                           End Try
                           ' The output screen's 終了 adds no message, so the lists returned here
                           ' hold only what the steps caused.
                           If f Is _screen Then Dialogs.ClickToolButton(_screen.tbaMenu, 0)
                       End Sub
            ' If pufnc_Start fails the screen is never shown and the steps never run, but
            ' pusub_End and Close still do.
            If _screen.pufnc_Start() Then _screen.ShowDialog()
            _screen.pusub_End()
            _screen.Close()
            If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
            Return d.Messages
        End Using
    End Function

    ''' <summary>
    ''' All four conditions are rewritten on every call so none carries over from an earlier search;
    ''' an empty box sets no condition.
    ''' </summary>
    Private Function Find(Optional ByVal year As String = "", Optional ByVal id As String = "", Optional ByVal name As String = "", Optional ByVal kana As String = "") As String()
        _screen.uctChosaNen.Text = year
        _screen.uctKanjaId.Text = id
        _screen.uctKanjaNm.Text = name
        _screen.uctKanjaKana.Text = kana
        _screen.cmdSelStart.PerformClick()
        Return Keys()
    End Function

    Private Function Keys() As String()
        Return _screen.DetailGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells("chosa_nen").Value}-{r.Cells("kanja_id").Value}-{r.Cells("eda_no").Value}").ToArray()
    End Function

    ''' <summary>
    ''' Row indexes follow the grid's current order, so the same index names different records
    ''' before and after a sort.
    ''' </summary>
    Private Sub Tick(ByVal ParamArray rows() As Integer)
        For Each i As Integer In rows
            _screen.DetailGrid.Rows(i).Cells("sel").Value = True
        Next
    End Sub

    <Fact>
    Public Sub SearchListsTheSurveyKeysWithSubtotalsByEachConditionAndClearEmptiesIt()
        Run(Sub()
                Assert.Equal(AllKeys, Find())
                ' Row 0 is 2023-000001-1, with totals for BI, FAI and SDL in turn: fifteen BI 5s
                ' give 45 and 30, total 75; fifteen FAI 2s split 10, 6, 8, 4, 2 for 30; eleven SDL
                ' 3s split 12, 6, 6, 6, 3 for 33.
                Assert.Equal("45,30,75,10,6,8,4,2,30,12,6,6,6,3,33", String.Join(",", Enumerable.Range(5, 15).Select(Function(c) _screen.DetailGrid.Rows(0).Cells(c).Value)))
                Assert.Equal({"2024-000001-1", "2024-000002-2"}, Find(year:="2024"))
                ' Name and kana match any part of the stored text, and several conditions must all
                ' hold.
                Assert.Equal({"2023-000002-1", "2024-000002-2"}, Find(name:="藤"))
                Assert.Equal({"2023-000001-1", "2024-000001-1"}, Find(kana:="ﾀﾛ"))
                Assert.Equal({"2023-000002-1"}, Find(year:="2023", id:="000002"))
                ' With the ID box empty, the ID button opens the patient search driven by the
                ' second lambda, which picks the second listed patient, 000002.
                _screen.uctKanjaId.Text = ""
                _screen.cmdKanjaIdSel.PerformClick()
                Assert.Equal("000002", _screen.uctKanjaId.Text)
                Assert.Equal({"2023-000002-1", "2024-000002-2"}, Find(id:=_screen.uctKanjaId.Text))

                ' Toolbar button 1 clears the list and the conditions and disables button 3.
                Dialogs.ClickToolButton(_screen.tbaMenu, 1)
                Assert.Equal(0, _screen.DetailGrid.RowCount)
                Assert.Equal("", _screen.uctKanjaId.Text)
                Assert.False(_screen.tbaMenu.Buttons(3).Enabled)
            End Sub,
            Sub(f)
                Dim pick As KanjaSelf01 = CType(f, KanjaSelf01)
                pick.cmdSelStart.Focus()
                pick.cmdSelStart.PerformClick()
                pick.dgvMeisai.CurrentCell = pick.dgvMeisai.Rows(1).Cells(0)
                Dialogs.ClickToolButton(pick.tbaMenu, 4)
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchThatFindsNothingLeavesTheListEmptyWithTheYearToRetype()
        Dim messages As List(Of String) = Run(
            Sub()
                Find()
                ' A year with no records leaves the grid unbound and puts focus back on the year
                ' box with its four characters selected, and no message is shown.
                Assert.Empty(Find(year:="1999"))
                Assert.Null(_screen.DetailGrid.DataSource)
                Assert.Same(_screen.uctChosaNen, _screen.ActiveControl)
                Assert.Equal(4, _screen.uctChosaNen.SelectionLength)
                ' Sorting the empty list, with the sort dialog cancelled, keeps it empty.
                Dialogs.ClickToolButton(_screen.tbaMenu, 2)
                Assert.Equal(0, _screen.DetailGrid.RowCount)
            End Sub,
            Sub(f) CType(f, MeisaiSortf01).cmdCancel.PerformClick())
        Assert.Empty(messages)
    End Sub

    <Fact>
    Public Sub SortReordersByUpToThreeKeysOnOkKeepsTheTicksAndCancelLeavesTheOrder()
        Dim ok As Boolean = True
        ' Expected order with ID and then year descending: 000002's rows first, 2024 before 2023
        ' within each patient.
        Dim sorted As String() = {"2024-000002-2", "2023-000002-1", "2024-000001-1", "2023-000001-1"}
        Run(Sub()
                Find()
                ' Row 1 is 2023-000002-1; after the sort it sits at index 1 again, and the tick
                ' moved with it.
                Tick(1)
                Dialogs.ClickToolButton(_screen.tbaMenu, 2)
                Assert.Equal(sorted, Keys())
                Assert.Equal({False, True, False, False}, _screen.DetailGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("sel").Value)))
                ' The second sort unticks the first key's descending option and cancels, so the
                ' order stays as it was.
                ok = False
                Dialogs.ClickToolButton(_screen.tbaMenu, 2)
                Assert.Equal(sorted, Keys())
            End Sub,
            Sub(f)
                Dim sort As MeisaiSortf01 = CType(f, MeisaiSortf01)
                sort.cboSort1.SelectedValue = "kanja_id"
                sort.optSort12.Checked = ok
                sort.cboSort2.SelectedValue = "chosa_nen"
                sort.optSort22.Checked = True
                sort.cboSort3.SelectedValue = "eda_no"
                Dim button As Button = If(ok, sort.cmdOK, sort.cmdCancel)
                button.Focus()
                button.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub DetailPrintGoesFromThePreviewThroughThePrinterDialogOneSheetPerChosenRow()
        Dim printed As Integer, printerDialogs As Integer
        Run(Sub()
                ' Only pages rendered by a real print are counted, not those drawn for the
                ' preview.
                AddHandler _screen.prdPrintShosai.PrintPage, Sub(s, e) If Not CType(s, PrintDocument).PrintController.IsPreview Then printed += 1
                Find()
                ' Two ticked rows give two sheets from a single printer dialog.
                Tick(0, 1)
                Dialogs.ClickToolButton(_screen.tbaMenu, 3)
            End Sub,
            Sub(f)
                If TypeOf f Is PrinterSelf01 Then
                    printerDialogs += 1
                    CType(f, PrinterSelf01).cmdPrint.PerformClick()
                Else
                    ' Any other form is the print preview: button 0 of its first control, a
                    ' toolbar, starts printing, then the preview is closed.
                    Dialogs.ClickToolButton(CType(f.Controls(0), ToolBar), 0)
                    f.Close()
                End If
            End Sub)
        Assert.Equal(1, printerDialogs)
        Assert.Equal(2, printed)
    End Sub

    <Fact>
    Public Sub ListPrintIsOneLandscapePageAndThePreviewOpenedAgainOpensOnePrinterDialog()
        Dim printed As New List(Of Boolean), printerDialogs As Integer
        Run(Sub()
                AddHandler _screen.prdPrintIchiran.PrintPage, Sub(s, e) If Not CType(s, PrintDocument).PrintController.IsPreview Then printed.Add(e.PageSettings.Landscape)
                Find()
                ' Every row is ticked, yet the list prints as one landscape page.
                _screen.cmdAllOn.PerformClick()
                Dialogs.ClickToolButton(_screen.tbaMenu, 4)
                Dim preview As PrintPreviewDialog = _screen.ppdPrintPreview
                ' The same preview object is shown on the second press; this queued call runs from
                ' the message loop while it is up, prints from it and closes it, and the printer
                ' dialog that follows is cancelled.
                _screen.BeginInvoke(Sub()
                                        Dialogs.ClickToolButton(CType(preview.Controls(0), ToolBar), 0)
                                        preview.Close()
                                    End Sub)
                Dialogs.ClickToolButton(_screen.tbaMenu, 4)
            End Sub,
            Sub(f)
                If TypeOf f Is PrinterSelf01 Then
                    printerDialogs += 1
                    ' The first printer dialog prints; any later one is cancelled.
                    If printerDialogs = 1 Then CType(f, PrinterSelf01).cmdPrint.PerformClick() Else CType(f, PrinterSelf01).cmdCancel.PerformClick()
                Else
                    Dialogs.ClickToolButton(CType(f.Controls(0), ToolBar), 0)
                    f.Close()
                End If
            End Sub)
        Assert.Equal(2, printerDialogs)
        Assert.Equal({True}, printed)
    End Sub

    <Fact>
    Public Sub CsvWritesTheTickedRowsInShiftJisUnderTheHeaderRow()
        ' A unique temp file, so runs don't collide.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        Dim messages As List(Of String) = Run(
            Sub()
                ' A double quote in 000002's shogaimei checks that the CSV doubles it.
                TestEnv.Query("UPDATE tm_KanjaInfo SET shogaimei = '対""麻痺' WHERE kanja_id = '000002'")
                Find()
                ' All on, then all off, then rows 0 and 3, so the file holds 2023-000001-1 and
                ' 2024-000002-2 only.
                _screen.cmdAllOn.PerformClick()
                _screen.cmdAllOff.PerformClick()
                Tick(0, 3)
                Dialogs.ClickToolButton(_screen.tbaMenu, 5)
            End Sub,
            Sub(f)
                ' The save dialog's file box holds the default name; it is replaced with the temp
                ' path and the dialog accepted.
                f.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "障害評価ﾃﾞｰﾀ.csv").Text = file
                CType(f.AcceptButton, Button).PerformClick()
            End Sub)
        Assert.Equal({"ファイルを出力しました。"}, messages)
        Dim lines As String() = IO.File.ReadAllLines(file, Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.Equal(3, lines.Length)
        Assert.Equal(70, lines(0).Split(","c).Length)
        Assert.StartsWith("""患者ID"",""枝番"",""氏名"",""性別"",""出力時年齢"",""調査年度""", lines(0))
        Dim first As String() = lines(1).Split(","c)
        ' Text fields are quoted and numbers are not, as with branch 1.
        Assert.Equal({"""000001""", "1", """山田太郎""", """男"""}, first.Take(4))
        ' Column 4, the age at output, changes with today and is skipped; 68 matches the patient's
        ' age on the first survey date.
        Assert.Equal({"2023", """脳梗塞""", """右片麻痺""", "2023/06/01", "68"}, first.Skip(5).Take(5))
        Assert.Equal({"45", "30", "75"}, first.Skip(25).Take(3))
        Assert.StartsWith("""000002"",2,""佐藤花子"",""女""", lines(2))
        Assert.Contains(",""脊髄損傷"",""対""""麻痺"",", lines(2))
        ' The row ends with SDL: eleven 4s, then 16, 8, 8, 8 and 4 for the same groups of 4, 2, 2,
        ' 2 and 1 items, total 44.
        Assert.EndsWith(",4,4,4,4,4,4,4,4,4,4,4,16,8,8,8,4,44", lines(2))
    End Sub

    <Fact>
    Public Sub ViewButtonsOpenTheCurrentRowsRecordInViewMode()
        Dim opened As New List(Of String)
        Run(Sub()
                Find()
                ' Both buttons open the records of the current row, row 0; row 3 has only an SDL
                ' record, so the BI button is disabled there.
                _screen.cmdBiSel.PerformClick()
                _screen.cmdFaiSel.PerformClick()
                _screen.DetailGrid.CurrentCell = _screen.DetailGrid.Rows(3).Cells(1)
                Assert.False(_screen.cmdBiSel.Enabled)
                _screen.cmdSdlSel.PerformClick()
            End Sub,
            Sub(f)
                ' Late-bound so the hand-over properties can be read alike from all three input
                ' screens.
                Dim screen As Object = f
                opened.Add($"{f.Name} {screen.pShoriMode} {screen.pChosaNen}-{screen.pKanjaId}-{screen.pEdaNo} {screen.pChosaYmd:yyyy/MM/dd}")
                ' Button 0 of the first toolbar closes the viewer.
                Dialogs.ClickToolButton(f.Controls.OfType(Of ToolBar).First(), 0)
            End Sub)
        Assert.Equal({"HyokaInputf01 SEL 2023-000001-1 2023/06/01", "HyokaInputf02 SEL 2023-000001-1 2023/06/02",
                      "HyokaInputf03 SEL 2024-000002-2 2024/01/20"}, opened)
    End Sub

End Class
