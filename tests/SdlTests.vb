''' <summary>
''' The SDL screen (HyokaInputf03) opened as the menu's pvsub_Sdl opens it, driven as a user does,
''' on two patients and their records of this year.
''' </summary>
Public Class SdlTests

    ''' <summary>
    ''' Records are seeded under the current year, and Start and RunSdl type it as the survey year.
    ''' </summary>
    Private ReadOnly Year As Integer = Now.Year

    ''' <summary>
    ''' xUnit builds the class anew for each test, so each starts from a fresh database with two
    ''' patients, an SDL standard row and one SDL record each, branch 1, dated today.
    ''' </summary>
    Public Sub New()
        TestEnv.NewWorkFolder(True)
        TestEnv.Query("INSERT INTO tm_KanjaInfo (kanja_id, kanja_nm, kanja_kana, birth_ymd, seibetsu, end_kbn, byomei, shogaimei) VALUES " &
                      "('000001', '山田太郎', 'ﾔﾏﾀﾞﾀﾛｳ', '1950-04-01', '1', 0, '脳梗塞', '片麻痺'), " &
                      "('000002', '鈴木花子', 'ｽｽﾞｷﾊﾅｺ', '1960-10-15', '2', 0, '骨折', '歩行障害')")
        TestEnv.Query("INSERT INTO tm_Standard VALUES ('SDL', '1', 0, 120, 10, 5, 5, 5, 3, 28, 15, 8, 8, 8, 5, 44)")
        For Each id As String In {"000001", "000002"}
            ' Values are positional: the eleven answers 5,4,3,2,1,5,4,3,2,1,5 total 35, and the
            ' next eleven are five minus each answer, the relation the add test checks in q010kbn.
            TestEnv.Query("INSERT INTO td_Sdl VALUES (" & Year & ", '" & id & "', 1, '" & Format(Now, "yyyy-MM-dd") & "', " &
                          "5, 4, 3, 2, 1, 5, 4, 3, 2, 1, 5, 0, 1, 2, 3, 4, 0, 1, 2, 3, 4, 0, NULL, NULL)")
        Next
    End Sub

    ''' <summary>
    ''' Opens the screen with the menu's hand-over values, runs the steps once it is set up, leaves
    ''' it with 終了 and returns the texts of the message boxes it showed, all answered Yes.
    ''' </summary>
    Private Function RunSdl(ByVal steps As Action(Of HyokaInputf03), Optional ByVal jiShori As String = "", Optional ByVal mode As String = "",
                            Optional ByVal kanjaId As String = "", Optional ByVal branch As Integer = 0,
                            Optional ByVal other As Action(Of Form) = Nothing) As List(Of String)
        ' The hand-over properties are set after pufnc_Start and before ShowDialog; the survey
        ' year is 0 when no patient is handed over.
        Dim sdl As New HyokaInputf03
        sdl.pufnc_Start()
        sdl.pJiShori = jiShori
        sdl.pShoriMode = mode
        sdl.pChosaYmd = Now
        sdl.pChosaNen = If(kanjaId = "", 0, Year)
        sdl.pKanjaId = kanjaId
        sdl.pEdaNo = branch
        Using d As New Dialogs(Enumerable.Repeat(DialogResult.Yes, 9).ToArray())
            d.OnForm = Sub(f)
                           If f Is sdl Then
                               Ready(sdl)
                               steps(sdl)
                               ' The screen is always left with 終了 after the steps; other forms go
                               ' to other, or get no handling when it is Nothing.
                               Dialogs.ClickToolButton(sdl.tbaMenu, 0)
                           ElseIf other IsNot Nothing Then
                               other(f)
                           End If
                       End Sub
            sdl.ShowDialog()
            ' Every run here expects pJiShori to be empty once the screen closes, including the
            ' one handed SDL.
            Assert.Equal("", sdl.pJiShori)
            Return d.Messages
        End Using
    End Function

    ''' <summary>
    ''' Waits for the screen's set-up on its first activation (a mode is then shown), which may come
    ''' after the dialog helper hands the screen over.
    ''' </summary>
    Private Sub Ready(ByVal s As HyokaInputf03)
        ' Up to 100 tries 50 ms apart, about five seconds; the steps run even if the mode never
        ' appears.
        For i As Integer = 1 To 100
            If s.lblShori.Visible Then Exit For
            Threading.Thread.Sleep(50)
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Toolbar mode (2 new, 3 change, 4 delete), key fields, then 入力開始.</summary>
    Private Sub Start(ByVal s As HyokaInputf03, ByVal mode As Integer, ByVal id As String, Optional ByVal branch As String = "")
        Dialogs.ClickToolButton(s.tbaMenu, mode)
        ' In new mode only the ID is typed, and the screen fills the branch itself.
        If mode <> 2 Then s.uctChosaNen.Text = Year.ToString()
        s.uctKanjaId.Text = id
        If mode <> 2 Then s.ucnEdaNo.Text = branch
        s.cmdKanjaStart.PerformClick()
    End Sub

    ''' <summary>Picks the answer worth the given points for each question from Q1 on.</summary>
    Private Sub Answer(ByVal s As HyokaInputf03, ByVal ParamArray points() As Integer)
        For i As Integer = 0 To points.Length - 1
            ' The option suffix is five minus the points: Q1 worth 1 is optQ010_4 and Q11 worth 3
            ' is optQ110_2.
            Dim name As String = "optQ" & ((i + 1) * 10).ToString("000") & "_" & (5 - points(i))
            CType(s.ucHyokaInputf031.Controls.Find(name, True)(0), RadioButton).Checked = True
        Next
    End Sub

    Private Function Row(ByVal id As String, ByVal branch As Integer) As DataRow
        ' No year condition, since every record here is in the current year; Nothing when no row
        ' matches.
        Dim t As DataTable = TestEnv.Query("SELECT * FROM td_Sdl WHERE kanja_id = '" & id & "' AND eda_no = " & branch)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0))
    End Function

    <Fact>
    Public Sub AddSavesTheAnswersUnderTheNextBranchNumber()
        Dim shown As String = ""
        Dim messages = RunSdl(Sub(s)
                                  Start(s, 2, "000001")
                                  ' Patient 000001 already has branch 1, so the new entry shows
                                  ' branch 2.
                                  shown = s.ucnEdaNo.Text & " " & s.uctKanjaNm.Text & " " & s.StandardValue1Label.Text
                                  Answer(s, 1, 2, 3, 4, 5, 1, 2, 3, 4, 5, 3)
                                  s.uctByomei.Text = "Stroke"
                                  ' Toolbar button 9 saves.
                                  Dialogs.ClickToolButton(s.tbaMenu, 9)
                              End Sub)
        Assert.Equal("2 山田太郎 10.0", shown)
        Assert.Equal("患者ＩＤ：000001 のＳＤＬ結果を登録しました。", messages(0))
        Dim r As DataRow = Row("000001", 2)
        Assert.Equal({1, 2, 3, 4, 5, 1, 2, 3, 4, 5, 3}, Enumerable.Range(1, 11).Select(Function(q) CInt(r("q" & (q * 10).ToString("000")))))
        ' Q1 answered with 1 point is stored with option 4, five minus one.
        Assert.Equal(4, CInt(r("q010kbn")))
        ' The disease name typed on the SDL screen is written to the patient master too.
        Assert.Equal("Stroke", TestEnv.Query("SELECT byomei FROM tm_KanjaInfo WHERE kanja_id = '000001'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AnswersShowTheirPointsAndTheSubtotalsAndEnterLeavesThem()
        Dim totals As New List(Of String)
        RunSdl(Sub(s)
                   Start(s, 2, "000002")
                   Answer(s, 5, 4, 3, 2, 1, 5, 4, 3, 2, 1, 5)
                   ' Q2 shows 4 points; the subtotals for Q1-4, Q5-6, Q7-8, Q9-10 and Q11 come to
                   ' 14, 6, 7, 3 and 5, total 35.
                   totals.Add(String.Join(" ", s.lblQ020.Text, s.lblP1.Text, s.lblP2.Text, s.lblP3.Text, s.lblP4.Text, s.lblP5.Text, s.lblPG.Text))
                   ' Changing Q1 from 5 to 1 drops the first subtotal to 10 and the total to 31.
                   Answer(s, 1)
                   totals.Add(String.Join(" ", s.lblQ010.Text, s.lblP1.Text, s.lblPG.Text))
                   ' Enter on the last question leaves the questions for the disease name.
                   s.ucHyokaInputf031.optQ110_0.Focus()
                   TestEnv.PressKey(s.ucHyokaInputf031.optQ110_0, Keys.Enter)
                   totals.Add(s.ActiveControl.Name)
               End Sub)
        Assert.Equal({"4 14 6 7 3 5 35", "1 10 31", "uctByomei"}, totals)
    End Sub

    <Fact>
    Public Sub AnUnansweredQuestionStopsTheSaveAndWritesNothing()
        Dim messages = RunSdl(Sub(s)
                                  Start(s, 2, "000002")
                                  ' Only ten answers, so Q11 is unanswered; the typed disease name
                                  ' is not saved either.
                                  Answer(s, 5, 4, 3, 2, 1, 5, 4, 3, 2, 1)
                                  s.uctByomei.Text = "Fracture"
                                  Dialogs.ClickToolButton(s.tbaMenu, 9)
                              End Sub)
        Assert.Equal("未回答があります", messages(0))
        Assert.Null(Row("000002", 2))
        Assert.Equal("骨折", TestEnv.Query("SELECT byomei FROM tm_KanjaInfo WHERE kanja_id = '000002'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UpdateLoadsTheRecordAndSavesTheChangedAnswers()
        Dim loaded As String = ""
        Dim messages = RunSdl(Sub(s)
                                  Start(s, 3, "000001", "1")
                                  ' Read from the seeded record: Q2 is 4 and the total 35.
                                  loaded = s.lblQ020.Text & " " & s.lblPG.Text
                                  Answer(s, 1)
                                  Dialogs.ClickToolButton(s.tbaMenu, 9)
                              End Sub)
        Assert.Equal("4 35", loaded)
        Assert.Equal("患者ＩＤ：000001 のＳＤＬ結果を更新しました。", messages(0))
        Assert.Equal(1, CInt(Row("000001", 1)("q010")))
        ' The other patient's record keeps its seeded 5.
        Assert.Equal(5, CInt(Row("000002", 1)("q010")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesOnlyTheChosenRecord()
        Dim loaded As String = ""
        Dim messages = RunSdl(Sub(s)
                                  Start(s, 4, "000002", "1")
                                  ' Delete mode loads the record first; saving then removes only
                                  ' 000002's branch 1.
                                  loaded = s.uctKanjaNm.Text & " " & s.lblPG.Text
                                  Dialogs.ClickToolButton(s.tbaMenu, 9)
                              End Sub)
        Assert.Equal("鈴木花子 35", loaded)
        Assert.Equal("患者ＩＤ：000002 のＳＤＬ結果を削除しました。", messages(0))
        Assert.Null(Row("000002", 1))
        Assert.NotNull(Row("000001", 1))
    End Sub

    <Fact>
    Public Sub RecordSearchPicksTheKeyOfAnSdlRecord()
        Dim picked As String = ""
        RunSdl(Sub(s)
                   Dialogs.ClickToolButton(s.tbaMenu, 3)
                   ' In change mode the ID button opens the record search, driven by other; 入力開始
                   ' then loads the picked year, ID and branch.
                   s.cmdKanjaIdSel.PerformClick()
                   s.cmdKanjaStart.PerformClick()
                   picked = String.Join(" ", s.uctChosaNen.Text, s.uctKanjaId.Text, s.ucnEdaNo.Text, s.uctKanjaNm.Text, s.lblPG.Text)
               End Sub,
               other:=Sub(f)
                          Dim k = CType(f, KanjaSelf02)
                          k.cmdSelStart.PerformClick()
                          ' First throws if no row for 000002 was listed.
                          Dim r As DataGridViewRow = k.dgvMeisai.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("kanja_id").Value) = "000002")
                          k.dgvMeisai.CurrentCell = r.Cells("kanja_id")
                          Dialogs.ClickToolButton(k.tbaMenu, 4)
                      End Sub)
        Assert.Equal(Year & " 000002 1 鈴木花子 35", picked)
    End Sub

    <Fact>
    Public Sub NewEntryAfterAHandOverCountsTheNextBranchNumber()
        Dim branches As New List(Of String)
        RunSdl(Sub(s)
                   ' After a change-mode hand-over for 000001 branch 1, the branch box starts at
                   ' 1; after saving, a new entry for the same patient offers 2.
                   branches.Add(s.ucnEdaNo.Text)
                   Dialogs.ClickToolButton(s.tbaMenu, 9)
                   Start(s, 2, "000001")
                   branches.Add(s.ucnEdaNo.Text)
               End Sub, jiShori:="SDL", mode:="UPD", kanjaId:="000001", branch:=1)
        Assert.Equal({"1", "2"}, branches)
    End Sub

    <Fact>
    Public Sub NewEntryAfterAGapTakesTheNumberAfterTheHighest()
        ' Moving the record to branch 3 and adding a blank branch 1 leaves two records, so a count
        ' plus one would give 3; the expected 4 is the highest plus one.
        TestEnv.Query("UPDATE td_Sdl SET eda_no = 3 WHERE kanja_id = '000001'")
        TestEnv.Query("INSERT INTO td_Sdl (chosa_nen, kanja_id, eda_no, chosa_ymd) VALUES (" & Year & ", '000001', 1, '" & Format(Now, "yyyy-MM-dd") & "')")
        Dim branch As String = ""
        Dim messages = RunSdl(Sub(s)
                                  Start(s, 2, "000001")
                                  branch = s.ucnEdaNo.Text
                                  Answer(s, 1, 2, 3, 4, 5, 1, 2, 3, 4, 5, 3)
                                  Dialogs.ClickToolButton(s.tbaMenu, 9)
                              End Sub)
        Assert.Equal("4", branch)
        Assert.Equal("患者ＩＤ：000001 のＳＤＬ結果を登録しました。", messages(0))
        Assert.NotNull(Row("000001", 4))
    End Sub

    <Fact>
    Public Sub MoveToBiHandsTheKeyToTheMenuWhichOpensBi()
        Dim menu As New shogaiHyokaf01
        Dim key As String = ""
        ' No answers the question about saving before the move and Yes answers the end question,
        ' in the order they are shown.
        Using d As New Dialogs(DialogResult.No, DialogResult.Yes)
            d.OnForm = Sub(f)
                           If f Is menu Then
                               menu.cmdShogaiHyokaSdl.PerformClick()
                               menu.cmdEnd.PerformClick()
                           ElseIf TypeOf f Is HyokaInputf03 Then
                               Dim s = CType(f, HyokaInputf03)
                               Ready(s)
                               Start(s, 3, "000001", "1")
                               ' Focus goes to the move button before it is clicked, as a user
                               ' would.
                               s.cmdBiIdo.Focus()
                               s.cmdBiIdo.PerformClick()
                               ' Closes the SDL screen only when the move was not handed to BI, so
                               ' the menu is not left waiting.
                               If s.pJiShori <> "BI" Then s.Close()
                           ElseIf TypeOf f Is HyokaInputf01 Then
                               Dim bi = CType(f, HyokaInputf01)
                               ' The BI screen receives change mode and the SDL record's year, ID
                               ' and branch.
                               key = String.Join(" ", bi.pShoriMode, bi.pChosaNen, bi.pKanjaId, bi.pEdaNo)
                               Dialogs.ClickToolButton(bi.tbaMenu, 0)
                           End If
                       End Sub
            menu.ShowDialog()
            Assert.Equal({"保存を行って移動しますか？", "処理を終了します。よろしいですか？"}, d.Messages)
        End Using
        Assert.Equal("UPD " & Year & " 000001 1", key)
    End Sub

End Class
