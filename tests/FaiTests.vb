Imports ShogaiHyoka

''' <summary>
''' The FAI assessment screen (HyokaInputf02), opened as the menu opens it and driven through its
''' toolbar, buttons and answer options, with its message boxes answered.
''' </summary>
Public Class FaiTests

    ''' <summary>
    ''' The confirmation that the 終了 toolbar slot raises; every test closes its screen with that
    ''' slot, so this text ends each expected message list.
    ''' </summary>
    Private Const Ended As String = "処理を終了します。よろしいですか？"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a fresh work folder
    ''' holding only the two patients A001 and B002.
    ''' </summary>
    Public Sub New()
        TestEnv.NewWorkFolder(True)
        TestEnv.Query("INSERT INTO tm_KanjaInfo (kanja_id, kanja_nm, kanja_kana, birth_ymd, seibetsu, end_kbn, byomei, shogaimei) VALUES " &
                      "('A001', '山田太郎', 'ﾔﾏﾀﾞﾀﾛｳ', '1950-04-01 00:00:00', '1', 0, '脳梗塞', '右片麻痺'), " &
                      "('B002', '佐藤花子', 'ｻﾄｳﾊﾅｺ', '1960-08-15 00:00:00', '2', 0, '骨折', '歩行障害')")
    End Sub

    ' A saved record whose fifteen answers all have the given point.
    Private Shared Sub AddRecord(ByVal year As Integer, ByVal id As String, ByVal eda As Integer, ByVal point As Integer)
        ' Column names from i × 10 in three digits: i = 1 gives "q010", i = 15 gives "q150".
        Dim qs As String() = Enumerable.Range(1, 15).Select(Function(i) "q" & (i * 10).ToString("000")).ToArray()
        ' Joining with "kbn, " and appending "kbn" yields "q010kbn, …, q150kbn"; {5} is ", point"
        ' repeated fifteen times and is used twice, so all thirty columns (answer and kbn) get the
        ' point, e.g. point 1 writes ", 1" thirty times.
        TestEnv.Query(String.Format("INSERT INTO td_Fai (chosa_nen, kanja_id, eda_no, chosa_ymd, {0}, {1}kbn) VALUES ({2}, '{3}', {4}, '{2}-06-01 00:00:00'{5}{5})",
                                    String.Join(", ", qs), String.Join("kbn, ", qs), year, id, eda, String.Concat(Enumerable.Repeat(", " & point, 15))))
    End Sub

    ''' <summary>
    ''' Rows(0) takes the first matching record and throws when none matches, so the filter must
    ''' select at least one row.
    ''' </summary>
    Private Shared Function Answers(ByVal where As String) As Integer()
        Dim row As DataRow = TestEnv.Query("SELECT * FROM td_Fai WHERE " & where).Rows(0)
        Return Enumerable.Range(1, 15).Select(Function(i) CInt(row("q" & (i * 10).ToString("000")))).ToArray()
    End Function

    ' The screen with what the menu hands it (shogaiHyokaf01.pvsub_Fai).
    Private Shared Function Open(Optional ByVal jiShori As String = "", Optional ByVal mode As String = "", Optional ByVal id As String = "", Optional ByVal eda As Integer = 0) As HyokaInputf02
        Dim f As New HyokaInputf02
        f.pufnc_Start()
        ' The hand-over is set after pufnc_Start, as the menu does; pChosaNen stays 0 unless a
        ' patient ID is passed, in which case it is the current year.
        f.pJiShori = jiShori : f.pShoriMode = mode : f.pChosaYmd = Now : f.pChosaNen = If(id = "", 0, Now.Year) : f.pKanjaId = id : f.pEdaNo = eda
        Return f
    End Function

    ' Shows a screen, runs the steps on each modal form once it is up, and returns the message texts.
    Private Shared Function Run(ByVal screen As Form, ByVal steps As Action(Of Form), ByVal ParamArray answers() As DialogResult) As List(Of String)
        Dim failure As Exception = Nothing
        ' Both timers tick on the UI thread inside ShowDialog's message loop; the watchdog first
        ' fires after 20 seconds.
        Using d As New Dialogs(answers), watchdog As New Timer With {.Interval = 20000}
            ' A screen a broken job leaves open is closed, innermost first, so that the test fails instead of hanging.
            AddHandler watchdog.Tick, Sub()
                                          failure = If(failure, New TimeoutException("a screen was left open"))
                                          ' After the first timeout, one more form is closed each
                                          ' second until ShowDialog returns.
                                          watchdog.Interval = 1000
                                          Application.OpenForms(Application.OpenForms.Count - 1).Close()
                                      End Sub
            watchdog.Start()
            d.OnForm = Sub(x)
                           Try
                               ' Mono can report the screen active before its Activated set-up, which shows lblShori.
                               Dim limit As Date = Now.AddSeconds(10)
                               ' Only the assessment screen is waited for; the search screen, the
                               ' menu and HyokaInputf03 reach the steps at once. After 10 seconds
                               ' the steps run even if lblShori never appears.
                               Do While TypeOf x Is HyokaInputf02 AndAlso Not CType(x, HyokaInputf02).lblShori.Visible AndAlso Now < limit
                                   Application.DoEvents()
                               Loop
                               ' Once a failure is recorded, later forms skip the steps and are
                               ' closed below, so the whole stack of screens unwinds.
                               If failure Is Nothing Then steps(x)
                           Catch ex As Exception
                               failure = ex
                           End Try
                           ' A form whose steps succeed is left open here, so the steps themselves
                           ' must close it (for example with 終了).
                           If failure IsNot Nothing Then x.Close()
                       End Sub
            screen.ShowDialog()
            ' The first step error, or the timeout, fails the test; messages are returned only on
            ' a clean run.
            If failure IsNot Nothing Then Throw failure
            Return d.Messages
        End Using
    End Function

    Private Shared Sub Press(ByVal button As Button)
        ' Moving focus first takes it off the field just typed into, so that field's Leave and
        ' validation handlers run before Click, as with a mouse.
        button.Focus()
        button.PerformClick()
    End Sub

    ' Picks 新規 (2), 変更 (3) or 削除 (4), enters the key and presses 入力開始.
    Private Shared Sub Start(ByVal f As HyokaInputf02, ByVal mode As Integer, ByVal id As String, Optional ByVal year As Integer = 0, Optional ByVal eda As Integer = 0)
        ' The mode is the toolbar slot index; 新規 leaves year and branch to the screen, which
        ' proposes them. 変更 and 削除 take them from the arguments, 0 when omitted.
        Dialogs.ClickToolButton(f.tbaMenu, mode)
        If mode <> 2 Then
            f.uctChosaNen.Text = year.ToString()
            f.ucnEdaNo.Text = eda.ToString()
        End If
        f.uctKanjaId.Text = id
        Press(f.cmdKanjaStart)
    End Sub

    ' Checks the option with the given point for Q1, Q2, ... in turn.
    Private Shared Sub Answer(ByVal f As HyokaInputf02, ByVal ParamArray points() As Integer)
        For i As Integer = 0 To points.Length - 1
            ' For example i = 0 with point 2 finds "optQ010_2"; Find searches nested controls, and
            ' (0) throws for a point with no option, so an out-of-range point fails the step.
            ' Questions after the last point given keep their state.
            CType(f.ucHyokaInputf021.Controls.Find(String.Format("optQ{0:000}_{1}", (i + 1) * 10, points(i)), True)(0), RadioButton).Checked = True
        Next
    End Sub

    ''' <summary>
    ''' The five subtotal labels, then the total, as displayed text.
    ''' </summary>
    Private Shared Function Totals(ByVal f As HyokaInputf02) As String()
        Return {f.lblP1.Text, f.lblP2.Text, f.lblP3.Text, f.lblP4.Text, f.lblP5.Text, f.lblPG.Text}
    End Function

    <Fact>
    Public Sub AddSavesTheAnswersAndNamesUnderTheNextBranchNumber()
        ' Branch 1 already exists this year, so 新規 should propose 2.
        AddRecord(Now.Year, "A001", 1, 0)
        Dim f As HyokaInputf02 = Open()
        Dim eda As String = ""
        Dim msgs As List(Of String) = Run(f, Sub(x)
                                                 Start(f, 2, "A001")
                                                 eda = f.ucnEdaNo.Text
                                                 Answer(f, 1, 2, 3, 0, 1, 2, 3, 0, 1, 2, 3, 0, 1, 2, 3)
                                                 ' The edited disease name is written to tm_KanjaInfo
                                                 ' by the save, as checked below.
                                                 f.uctByomei.Text = "脳出血"
                                                 ' Slot 9 saves (OK answers the result message), then
                                                 ' slot 0 ends (Yes answers the confirmation).
                                                 Dialogs.ClickToolButton(f.tbaMenu, 9)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 0)
                                             End Sub, DialogResult.OK, DialogResult.Yes)
        Assert.Equal({"患者ＩＤ：A001 のＦＡＩ結果を登録しました。", Ended}, msgs)
        Assert.Equal("2", eda)
        Assert.Equal({1, 2, 3, 0, 1, 2, 3, 0, 1, 2, 3, 0, 1, 2, 3}, Answers("eda_no = 2"))
        Assert.Equal(3, CInt(TestEnv.Query("SELECT q150kbn FROM td_Fai WHERE eda_no = 2").Rows(0)(0)))
        Assert.Equal("脳出血", TestEnv.Query("SELECT byomei FROM tm_KanjaInfo WHERE kanja_id = 'A001'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SubtotalsFollowTheAnswers()
        Dim f As HyokaInputf02 = Open()
        Dim first As String() = Nothing, changed As String() = Nothing
        Run(f, Sub(x)
                   Start(f, 2, "B002")
                   ' Worked sums: Q1–Q5 give 3×5 = 15, Q6–Q8 give 1+2+3 = 6, Q9–Q12 give 2×4 = 8,
                   ' Q13–Q14 give 1+1 = 2, Q15 gives 2, total 33; moving Q1 from 3 to 1 gives 13
                   ' and 31.
                   Answer(f, 3, 3, 3, 3, 3, 1, 2, 3, 2, 2, 2, 2, 1, 1, 2)
                   first = Totals(f)
                   Answer(f, 1)
                   changed = Totals(f)
                   Dialogs.ClickToolButton(f.tbaMenu, 0)
               End Sub, DialogResult.Yes)
        Assert.Equal({"15", "6", "8", "2", "2", "33"}, first)
        Assert.Equal({"13", "6", "8", "2", "2", "31"}, changed)
        ' Read after Run returns; a form shown with ShowDialog is not disposed on close, so its
        ' labels are still readable.
        Assert.Equal("1", f.lblQ010.Text)
    End Sub

    <Fact>
    Public Sub AnUnansweredQuestionStopsTheSave()
        Dim f As HyokaInputf02 = Open()
        Dim msgs As List(Of String) = Run(f, Sub(x)
                                                 Start(f, 2, "A001")
                                                 ' Only fourteen points are given, so Q15 stays
                                                 ' unanswered.
                                                 Answer(f, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 9)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 0)
                                             End Sub, DialogResult.OK, DialogResult.Yes)
        Assert.Equal({"未回答があります", Ended}, msgs)
        Assert.Equal(0, TestEnv.Query("SELECT * FROM td_Fai").Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateLoadsTheRecordAndSavesTheChange()
        ' All fifteen answers are 1, so the loaded total is 15.
        AddRecord(2025, "A001", 1, 1)
        Dim f As HyokaInputf02 = Open()
        Dim loaded As String = ""
        Dim msgs As List(Of String) = Run(f, Sub(x)
                                                 Start(f, 3, "A001", 2025, 1)
                                                 loaded = f.lblPG.Text
                                                 ' Only Q1 changes, to 3; the other fourteen stay 1
                                                 ' in the saved row.
                                                 Answer(f, 3)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 9)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 0)
                                             End Sub, DialogResult.OK, DialogResult.Yes)
        Assert.Equal({"患者ＩＤ：A001 のＦＡＩ結果を更新しました。", Ended}, msgs)
        Assert.Equal("15", loaded)
        Assert.Equal({3, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1}, Answers("kanja_id = 'A001'"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesOnlyThatRecord()
        AddRecord(2025, "A001", 1, 1)
        ' Same year and branch under another patient, so the delete must be keyed by the patient
        ' ID too.
        AddRecord(2025, "B002", 1, 1)
        Dim f As HyokaInputf02 = Open()
        Dim msgs As List(Of String) = Run(f, Sub(x)
                                                 Start(f, 4, "A001", 2025, 1)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 9)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 0)
                                             End Sub, DialogResult.OK, DialogResult.Yes)
        Assert.Equal({"患者ＩＤ：A001 のＦＡＩ結果を削除しました。", Ended}, msgs)
        Assert.Equal({"B002"}, TestEnv.Query("SELECT kanja_id FROM td_Fai").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
    End Sub

    <Fact>
    Public Sub RecordSearchPicksTheKeyOfAnFaiRecord()
        AddRecord(2025, "A001", 1, 1)
        ' B002's answers are all 2, giving a total of 30 when it is loaded.
        AddRecord(2025, "B002", 1, 2)
        Dim f As HyokaInputf02 = Open()
        Dim picked As String() = Nothing
        Dim total As String = ""
        Run(f, Sub(x)
                   ' The same steps also receive the search screen that cmdKanjaIdSel opens
                   ' modally. An empty search lists both records, row 1 is B002's, and slot 4
                   ' hands its key back.
                   If TypeOf x Is KanjaSelf02 Then
                       Dim k As KanjaSelf02 = CType(x, KanjaSelf02)
                       Press(k.cmdSelStart)
                       k.dgvMeisai.CurrentCell = k.dgvMeisai.Rows(1).Cells(0)
                       Dialogs.ClickToolButton(k.tbaMenu, 4)
                       ' Returning closes nothing here; slot 4 has already closed the search
                       ' screen, so Press(f.cmdKanjaIdSel) on the assessment screen returns.
                       Return
                   End If
                   Dialogs.ClickToolButton(f.tbaMenu, 3)
                   Press(f.cmdKanjaIdSel)
                   picked = {f.uctChosaNen.Text, f.uctKanjaId.Text, f.ucnEdaNo.Text}
                   Press(f.cmdKanjaStart)
                   total = f.lblPG.Text
                   Dialogs.ClickToolButton(f.tbaMenu, 0)
               End Sub, DialogResult.Yes)
        Assert.Equal({"2025", "B002", "1"}, picked)
        Assert.Equal("30", total)
    End Sub

    <Fact>
    Public Sub MoveToSdlSavesAndHandsTheKeyToTheMenu()
        AddRecord(2025, "A001", 1, 1)
        ' Started from the menu, so the steps run on the menu, then the FAI screen its button
        ' opens, then HyokaInputf03, the screen reached through the hand-over.
        Dim menu As New shogaiHyokaf01
        Dim handed As Object() = Nothing
        Dim msgs As List(Of String) = Run(menu, Sub(x)
                                                    If x Is menu Then
                                                        menu.cmdShogaiHyokaFai.PerformClick()
                                                        menu.cmdEnd.PerformClick()
                                                    ElseIf TypeOf x Is HyokaInputf02 Then
                                                        Dim f As HyokaInputf02 = CType(x, HyokaInputf02)
                                                        Start(f, 3, "A001", 2025, 1)
                                                        Answer(f, 2)
                                                        ' Yes answers "保存を行って移動しますか？" and OK the update
                                                        ' message; the key handed over is read from
                                                        ' HyokaInputf03's properties in the last branch.
                                                        Press(f.cmdSdlIdo)
                                                    Else
                                                        Dim s As HyokaInputf03 = CType(x, HyokaInputf03)
                                                        handed = {s.pChosaNen, s.pKanjaId, s.pEdaNo}
                                                        Dialogs.ClickToolButton(s.tbaMenu, 0)
                                                    End If
                                                End Sub, DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
        Assert.Equal({"保存を行って移動しますか？", "患者ＩＤ：A001 のＦＡＩ結果を更新しました。", Ended}, msgs)
        Assert.Equal(New Object() {2025, "A001", 1}, handed)
        Assert.Equal(2, Answers("kanja_id = 'A001'")(0))
    End Sub

    <Fact>
    Public Sub EndLeavesNoScreenForTheMenuToOpen()
        ' "FAI" as pJiShori stands for a pending next screen; 終了 must clear it to "".
        Dim f As HyokaInputf02 = Open("FAI")
        Dim msgs As List(Of String) = Run(f, Sub(x) Dialogs.ClickToolButton(f.tbaMenu, 0), DialogResult.Yes)
        Assert.Equal({Ended}, msgs)
        Assert.Equal("", f.pJiShori)
    End Sub

    <Fact>
    Public Sub NewEntryAfterAHandOverCountsTheNextBranchNumber()
        AddRecord(Now.Year, "B002", 1, 1)
        ' Opened with a hand-over of A001 branch 1; slot 8 (ｸﾘｱ) clears it, and B002's existing
        ' branch 1 this year must still make the proposal 2.
        Dim f As HyokaInputf02 = Open("FAI", "ADD", "A001", 1)
        Dim handed As String = "", eda As String = ""
        Run(f, Sub(x)
                   handed = f.uctKanjaId.Text & "-" & f.ucnEdaNo.Text
                   Dialogs.ClickToolButton(f.tbaMenu, 8)
                   f.uctKanjaId.Text = "B002"
                   Press(f.cmdKanjaStart)
                   eda = f.ucnEdaNo.Text
                   Dialogs.ClickToolButton(f.tbaMenu, 0)
               End Sub, DialogResult.Yes)
        Assert.Equal("A001-1", handed)
        Assert.Equal("2", eda)
    End Sub

    <Fact>
    Public Sub NewEntryAfterAGapTakesTheNumberAfterTheHighest()
        ' With branches 1 and 3, the proposal is 4, one past the highest, not the gap at 2.
        AddRecord(Now.Year, "A001", 1, 0)
        AddRecord(Now.Year, "A001", 3, 0)
        Dim f As HyokaInputf02 = Open()
        Dim eda As String = ""
        Dim msgs As List(Of String) = Run(f, Sub(x)
                                                 Start(f, 2, "A001")
                                                 eda = f.ucnEdaNo.Text
                                                 ' An Integer array fills the ParamArray directly:
                                                 ' all fifteen answers are 1.
                                                 Answer(f, Enumerable.Repeat(1, 15).ToArray())
                                                 Dialogs.ClickToolButton(f.tbaMenu, 9)
                                                 Dialogs.ClickToolButton(f.tbaMenu, 0)
                                             End Sub, DialogResult.OK, DialogResult.Yes)
        Assert.Equal({"患者ＩＤ：A001 のＦＡＩ結果を登録しました。", Ended}, msgs)
        Assert.Equal("4", eda)
        Assert.Equal(Enumerable.Repeat(1, 15), Answers("eda_no = 4"))
    End Sub

End Class
