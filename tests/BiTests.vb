Imports ShogaiHyoka

''' <summary>
''' The BI assessment screen (HyokaInputf01), opened as the menu's pvsub_Bi opens it and driven as a
''' user drives it: toolbar buttons, the 入力開始 and search buttons, answers picked on the question
''' control. Toolbar slots: 0 終了, 2 新規, 3 変更, 4 削除, 8 ｸﾘｱ, 9 保存/削除.
''' </summary>
Public Class BiTests

    Private Shared ReadOnly Qs() As String = {"010", "020", "030", "040", "050", "051", "060", "070", "080", "090", "100", "110", "120", "121", "130"}
    Private ReadOnly Year As Integer = Now.Year
    Private Const Saved As String = "患者ＩＤ：A00001 のＢＩ結果を登録しました。"
    Private Const Ending As String = "処理を終了します。よろしいですか？"

    Public Sub New()
        TestEnv.NewWorkFolder(True)
        TestEnv.Query("INSERT INTO tm_KanjaInfo (kanja_id, kanja_nm, kanja_kana, birth_ymd, seibetsu, end_kbn) VALUES " &
                      "('A00001', '山田太郎', 'ﾔﾏﾀﾞﾀﾛｳ', '1955-05-10 00:00:00', '1', 0), ('A00002', '佐藤花子', 'ｻﾄｳﾊﾅｺ', '1962-03-03 00:00:00', '2', 0)")
    End Sub

    ' A stored record; answers not given read back as the first option (できる, or 対象外 for 5' and 12').
    Private Sub Record(ByVal id As String, ByVal edaNo As Integer, Optional ByVal q010kbn As Integer = 0)
        TestEnv.Query(String.Format("INSERT INTO td_Bi (chosa_nen, kanja_id, eda_no, chosa_ymd, q010kbn) VALUES ({0}, '{1}', {2}, '{0}-04-01 00:00:00', {3})", Year, id, edaNo, q010kbn))
    End Sub

    ' The screen as pvsub_Bi hands it over: no next screen and no mode unless a chain passes them.
    Private Function Bi(Optional ByVal mode As String = "", Optional ByVal jiShori As String = "", Optional ByVal id As String = "", Optional ByVal edaNo As Integer = 0) As HyokaInputf01
        Dim f As New HyokaInputf01
        Assert.True(f.pufnc_Start())
        f.pJiShori = jiShori : f.pShoriMode = mode : f.pChosaYmd = Now : f.pChosaNen = If(id = "", 0, Year) : f.pKanjaId = id : f.pEdaNo = edaNo
        Return f
    End Function

    ' Shows the screen; steps run once it is active, sub runs on each search screen it opens. Message
    ' boxes get the answers in order (OK when none is left); their texts are returned. A failing step
    ' closes the screen and fails the test.
    Private Function Run(ByVal f As HyokaInputf01, ByVal steps As Action, ByVal answers() As DialogResult, Optional ByVal [sub] As Action(Of Form) = Nothing) As List(Of String)
        Dim err As Exception = Nothing
        Using d As New Dialogs(answers)
            d.OnForm = Sub(x)
                           Try
                               If x Is f Then Settle(Function() f.lblShori.Visible) : steps() Else Settle(Function() x.ActiveControl IsNot Nothing) : [sub](x)
                           Catch ex As Exception
                               err = If(err, ex)
                           End Try
                           If x.Visible AndAlso (x Is f OrElse err IsNot Nothing) Then x.Close()
                       End Sub
            f.ShowDialog()
            If err IsNot Nothing Then Throw New Exception("step failed", err)
            Return d.Messages
        End Using
    End Function

    ' Dialogs hands a form over once it is the active form; its Activated set-up may still be queued.
    Private Shared Sub Settle(ByVal ready As Func(Of Boolean))
        Dim t As Integer = Environment.TickCount
        Do Until ready() OrElse Environment.TickCount - t > 5000
            Application.DoEvents()
        Loop
    End Sub

    ' Picks one option per question in screen order (Q1-Q5, Q5', Q6-Q12, Q12', Q13); "." skips one.
    Private Shared Sub Answer(ByVal f As HyokaInputf01, ByVal options As String)
        For i As Integer = 0 To options.Length - 1
            If options(i) <> "."c Then CType(f.ucHyokaInputf011.Controls.Find("optQ" & Qs(i) & "_" & options(i), True)(0), RadioButton).Checked = True
        Next
    End Sub

    ' The points as shown under the headers Q1 .. Q13 from left to right, then the subtotals and total.
    Private Shared Function Points(ByVal f As HyokaInputf01) As String
        Return String.Join(" ", f.tlpQPoint.Controls.Cast(Of Control).Where(Function(c) c.Name.StartsWith("lblQ")).OrderBy(Function(c) c.Left).Select(Function(c) c.Text)) & " | " & f.lblP1.Text & " " & f.lblP2.Text & " " & f.lblPG.Text
    End Function

    ' A mouse click focuses the button before it acts.
    Private Shared Sub Click(ByVal b As Button)
        b.Select()
        b.PerformClick()
    End Sub

    Private Shared Sub Tool(ByVal f As HyokaInputf01, ByVal index As Integer)
        Dialogs.ClickToolButton(f.tbaMenu, index)
    End Sub

    ' 変更/削除: year, patient ID and branch number typed in, then 入力開始.
    Private Sub OpenRecord(ByVal f As HyokaInputf01, ByVal id As String, ByVal edaNo As Integer)
        f.uctChosaNen.Text = Year.ToString
        f.uctKanjaId.Text = id
        f.ucnEdaNo.Text = edaNo.ToString
        Click(f.cmdKanjaStart)
    End Sub

    <Fact>
    Public Sub AddPicksThePatientProposesTheNextBranchAndSaves()
        TestEnv.Query("INSERT INTO tm_Standard VALUES ('BI', '1', 0, 120, 40.5, 30.5, 71, 0, 0, 0, 45, 35, 80, 0, 0, 0)")
        Record("A00001", 1)
        Dim f As HyokaInputf01 = Bi()
        Dim shown As String = ""
        Dim messages = Run(f, Sub()
                                  Click(f.cmdKanjaIdSel)
                                  Click(f.cmdKanjaStart)
                                  shown = f.ucnEdaNo.Text & " " & f.uctKanjaNm.Text & " " & f.StandardLabel1.Text & " " & f.StandardHighLabel1.Text
                                  f.uctByomei.Text = "脳梗塞" : f.uctShogaimei.Text = "片麻痺"
                                  Answer(f, "012010120120100")
                                  Tool(f, 9)
                                  Tool(f, 0)
                              End Sub, {DialogResult.OK, DialogResult.Yes},
                           Sub(s)
                               Dim k = CType(s, KanjaSelf01)
                               k.uctKanjaNm.Text = "山田"
                               k.cmdSelStart.PerformClick()
                               Dialogs.ClickToolButton(k.tbaMenu, 4)
                           End Sub)
        Assert.Equal({Saved, Ending}, messages)
        Assert.Equal("2 山田太郎 40.5 45.0", shown)
        Dim row = TestEnv.Query("SELECT q010, q020, q030, q050, q051, q120, q130, q020kbn, q030kbn FROM td_Bi WHERE kanja_id = 'A00001' AND eda_no = 2 AND chosa_nen = " & Year).Rows(0)
        Assert.Equal({10, 3, 0, 4, 0, 10, 10, 1, 2}, row.ItemArray.Select(Function(v) CInt(v)))
        Assert.Equal("脳梗塞 片麻痺", String.Join(" ", TestEnv.Query("SELECT byomei, shogaimei FROM tm_KanjaInfo WHERE kanja_id = 'A00001'").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub UpdateLoadsTheAnswersAndSavesTheChange()
        Record("A00001", 1, q010kbn:=1)
        Dim f As HyokaInputf01 = Bi()
        Dim loaded As String = ""
        Dim messages = Run(f, Sub()
                                  Tool(f, 3)
                                  OpenRecord(f, "A00001", 1)
                                  loaded = Points(f)
                                  Answer(f, "2")
                                  Tool(f, 9)
                                  Tool(f, 0)
                              End Sub, {DialogResult.OK, DialogResult.Yes})
        Assert.Equal({"患者ＩＤ：A00001 のＢＩ結果を更新しました。", Ending}, messages)
        Assert.Equal("5 5 5 7 8 - 5 10 10 5 5 5 15 - 10 | 55 40 95", loaded)
        Assert.Equal({0, 2, 5}, TestEnv.Query("SELECT q010, q010kbn, q020 FROM td_Bi").Rows(0).ItemArray.Select(Function(v) CInt(v)))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRecord()
        Record("A00002", 1)
        Record("A00002", 2)
        Dim f As HyokaInputf01 = Bi()
        Dim messages = Run(f, Sub()
                                  Tool(f, 4)
                                  OpenRecord(f, "A00002", 2)
                                  Tool(f, 9)
                                  Tool(f, 0)
                              End Sub, {DialogResult.OK, DialogResult.Yes})
        Assert.Equal({"患者ＩＤ：A00002 のＢＩ結果を削除しました。", Ending}, messages)
        Assert.Equal({1}, TestEnv.Query("SELECT eda_no FROM td_Bi").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    <Fact>
    Public Sub RecordSearchHandsBackTheKeyOfThePickedRecord()
        Record("A00001", 1)
        Record("A00002", 1)
        Record("A00002", 2, q010kbn:=2)
        Dim f As HyokaInputf01 = Bi()
        Dim found As Integer, picked As String = ""
        Run(f, Sub()
                   Tool(f, 3)
                   Click(f.cmdKanjaIdSel)
                   picked = f.uctChosaNen.Text & " " & f.uctKanjaId.Text & " " & f.ucnEdaNo.Text
                   Click(f.cmdKanjaStart)
                   picked &= " " & f.QuestionLabelQ010.Text
                   Tool(f, 0)
               End Sub, {DialogResult.Yes},
            Sub(s)
                Dim k = CType(s, KanjaSelf02)
                k.uctKanjaNm.Text = "佐藤"
                k.cmdSelStart.PerformClick()
                found = k.dgvMeisai.Rows.Count
                k.dgvMeisai.CurrentCell = k.dgvMeisai.Rows(1).Cells(0)
                Dialogs.ClickToolButton(k.tbaMenu, 4)
            End Sub)
        Assert.Equal(2, found)
        Assert.Equal(Year & " A00002 2 0", picked)
    End Sub

    <Fact>
    Public Sub MoveToFaiSavesAndHandsTheKeyToTheMenu()
        Dim f As HyokaInputf01 = Bi()
        Dim messages = Run(f, Sub()
                                  f.uctKanjaId.Text = "A00001"
                                  Click(f.cmdKanjaStart)
                                  Answer(f, "000000000000000")
                                  Click(f.cmdFaiIdo)
                              End Sub, {DialogResult.Yes, DialogResult.OK})
        Assert.Equal({"保存を行って移動しますか？", Saved}, messages)
        Assert.Equal({"FAI", "ADD", Year.ToString, "A00001", "1"}, {f.pJiShori, f.pShoriMode, f.pChosaNen.ToString, f.pKanjaId, f.pEdaNo.ToString})
        Assert.Equal(1, TestEnv.Query("SELECT * FROM td_Bi WHERE kanja_id = 'A00001' AND eda_no = 1").Rows.Count)
    End Sub

    ' Reached back from FAI or SDL (pJiShori "BI"), a later 新規 still counts the next branch number.
    <Fact>
    Public Sub AddAfterArrivingFromAnotherScreenProposesTheNextBranch()
        Record("A00002", 1)
        Dim f As HyokaInputf01 = Bi("UPD", "BI", "A00002", 1)
        Dim proposed As String = ""
        Run(f, Sub()
                   Tool(f, 9)
                   Tool(f, 2)
                   f.uctKanjaId.Text = "A00002"
                   Click(f.cmdKanjaStart)
                   proposed = f.ucnEdaNo.Text
                   Tool(f, 0)
               End Sub, {DialogResult.OK, DialogResult.Yes})
        Assert.Equal("2", proposed)
    End Sub

    ' With a gap in the branch numbers, 新規 proposes the number after the highest and saves under it.
    <Fact>
    Public Sub AddAfterAGapProposesTheNumberAfterTheHighest()
        Record("A00001", 1) : Record("A00001", 3)
        Dim f As HyokaInputf01 = Bi()
        Dim proposed As String = ""
        Dim messages = Run(f, Sub()
                                  f.uctKanjaId.Text = "A00001"
                                  Click(f.cmdKanjaStart)
                                  proposed = f.ucnEdaNo.Text
                                  Answer(f, "012010120120100")
                                  Tool(f, 9)
                                  Tool(f, 0)
                              End Sub, {DialogResult.OK, DialogResult.Yes})
        Assert.Equal({Saved, Ending}, messages)
        Assert.Equal("4", proposed)
        Assert.Equal(1, TestEnv.Query("SELECT * FROM td_Bi WHERE kanja_id = 'A00001' AND eda_no = 4").Rows.Count)
    End Sub

    ' Shift+Tab on the first question is handed up by the question page and moves back to 障害名.
    <Fact>
    Public Sub ShiftTabOnTheFirstQuestionMovesBackToTheDisabilityName()
        Dim f As HyokaInputf01 = Bi()
        Dim focused As String = ""
        Run(f, Sub()
                   f.uctKanjaId.Text = "A00001"
                   Click(f.cmdKanjaStart)
                   f.ucHyokaInputf011.optQ010_0.Focus()
                   TestEnv.PressKey(f.ucHyokaInputf011.optQ010_0, Keys.Shift Or Keys.Tab)
                   focused = f.ActiveControl.Name
                   Tool(f, 0)
               End Sub, {DialogResult.Yes})
        Assert.Equal("uctShogaimei", focused)
    End Sub

    ' Each answer shows its points; Q1-Q5, 5' and Q6-Q8 add up to the first subtotal, Q9-Q12, 12' and
    ' Q13 to the second, and both to the total. 対象外 shows "-" and counts nothing.
    <Fact>
    Public Sub AnswersShowTheirPointsAndAddUpIntoSubtotals()
        Dim f As HyokaInputf01 = Bi()
        Dim before As String = "", after As String = ""
        Run(f, Sub()
                   f.uctKanjaId.Text = "A00001"
                   Click(f.cmdKanjaStart)
                   before = Points(f)
                   Answer(f, "012122012101221")
                   after = Points(f)
                   Tool(f, 0)
               End Sub, {DialogResult.Yes})
        Assert.Equal("     -        -  | 0 0 0", before)
        Assert.Equal("10 3 0 3 0 -2 5 5 0 3 5 3 0 0 5 | 24 16 40", after)
    End Sub

    ' 5' may not be できない when Q5 is できない; 12' must be answered exactly when Q12 is できない.
    <Fact>
    Public Sub PrimeQuestionRulesStopTheSave()
        Dim f As HyokaInputf01 = Bi()
        Dim messages = Run(f, Sub()
                                  f.uctKanjaId.Text = "A00001"
                                  Click(f.cmdKanjaStart)
                                  Answer(f, "000022000000200")
                                  Tool(f, 9)
                                  Answer(f, ".....1")
                                  Tool(f, 9)
                                  Answer(f, "............01")
                                  Tool(f, 9)
                                  Tool(f, 0)
                              End Sub, {DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes})
        Assert.Equal({"設問５'は「できない」以外を選択して下さい。", "設問１２'が未回答です", "設問１２'は対象外を選択して下さい。", Ending}, messages)
        Assert.Equal(0, TestEnv.Query("SELECT * FROM td_Bi").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnansweredQuestionStopsTheSaveAndWritesNothing()
        Dim f As HyokaInputf01 = Bi()
        Dim messages = Run(f, Sub()
                                  f.uctKanjaId.Text = "A00001"
                                  Click(f.cmdKanjaStart)
                                  f.uctByomei.Text = "脳梗塞"
                                  Answer(f, "00.000000000000")
                                  Tool(f, 9)
                                  Tool(f, 0)
                              End Sub, {DialogResult.OK, DialogResult.Yes})
        Assert.Equal({"未回答があります", Ending}, messages)
        Assert.Equal(0, TestEnv.Query("SELECT * FROM td_Bi").Rows.Count)
        Assert.True(IsDBNull(TestEnv.Query("SELECT byomei FROM tm_KanjaInfo WHERE kanja_id = 'A00001'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnregisteredPatientIsRefused()
        Dim f As HyokaInputf01 = Bi()
        Dim locked As Boolean = True
        Dim messages = Run(f, Sub()
                                  f.uctKanjaId.Text = "Z99999"
                                  Click(f.cmdKanjaStart)
                                  locked = f.uctKanjaId.ReadOnly OrElse f.ucHyokaInputf011.Enabled
                                  Tool(f, 0)
                              End Sub, {DialogResult.OK, DialogResult.Yes})
        Assert.Equal({"患者ＩＤ：Z99999 は未登録です。", Ending}, messages)
        Assert.False(locked)
    End Sub

    ' The day before the 75th birthday the patient is 74, and the standard values are those for 74.
    <Fact>
    Public Sub AgeOnTheDayBeforeABirthdayIsTheYearsCompleted()
        TestEnv.Query("INSERT INTO tm_KanjaInfo (kanja_id, kanja_nm, kanja_kana, birth_ymd, seibetsu, end_kbn) VALUES ('A00003', '田中一郎', 'ﾀﾅｶｲﾁﾛｳ', '1951-06-10 00:00:00', '1', 0)")
        TestEnv.Query("INSERT INTO tm_Standard VALUES ('BI', '1', 70, 74, 40.5, 30.5, 71, 0, 0, 0, 45, 35, 80, 0, 0, 0), ('BI', '1', 75, 79, 20.5, 10.5, 31, 0, 0, 0, 25, 15, 40, 0, 0, 0)")
        Dim f As HyokaInputf01 = Bi()
        Dim shown As String = ""
        Run(f, Sub()
                   f.ucdChosaYmd.ucDate = #6/9/2026#
                   f.uctKanjaId.Text = "A00003"
                   Click(f.cmdKanjaStart)
                   shown = f.ucnNenrei.Text & " " & f.StandardLabel1.Text
                   Tool(f, 0)
               End Sub, {DialogResult.Yes})
        Assert.Equal("74 40.5", shown)
    End Sub

End Class
