''' <summary>
''' Drives the patient registration screen through its toolbar and buttons, then checks the messages
''' it showed and the rows left in tm_KanjaInfo. Each test starts from a fresh work folder and seeds
''' patients with Register where it needs them. Run opens the screen, hands it to the test's steps
''' once a control has focus, and always ends it with 終了, so every expected message list ends with
''' the end question. Start does mode, ID and 入力開始 in a user's order, and Patient reads the stored
''' row back for the asserts.
''' </summary>
Public Class KanjaHoshuTests

    ' Toolbar positions of the registration screen: 新規, 変更, 削除 and the run button.
    Private Const Add As Integer = 2, Upd As Integer = 3, Del As Integer = 4, Exe As Integer = 7
    ''' <summary>
    ''' Every Run ends the screen with 終了 and answers this question Yes, so it is the last message
    ''' each test here expects.
    ''' </summary>
    Private Const EndQuestion As String = "処理を終了します。よろしいですか？"

    ' Opens the registration screen as the menu does, runs the steps on it once it is active (and
    ' onSearch on the search screen it opens), ends it with 終了 and returns the messages shown;
    ' every message is answered Yes.
    Private Function Run(ByVal steps As Action(Of KanjaHoshuf01), Optional ByVal onSearch As Action(Of KanjaSelf01) = Nothing) As String()
        Dim screen As New KanjaHoshuf01
        ' Exceptions from the steps are held here instead of escaping the handler, so the screen
        ' is still ended with 終了 and ShowDialog can return; they are rethrown once the dialog has
        ' closed.
        Dim failure As Exception = Nothing
        Using d As New Dialogs(Enumerable.Repeat(DialogResult.Yes, 9).ToArray())
            d.OnForm = Sub(f)
                           ' Waits for the screen's Activated set-up, which focuses its first box.
                           Dim limit As Date = Now.AddSeconds(5)
                           Do While f.ActiveControl Is Nothing AndAlso Now < limit
                               Application.DoEvents()
                           Loop
                           Try
                               ' Any form other than the registration screen is treated as the
                               ' search screen, so a test whose steps open it must pass onSearch;
                               ' a missing handler or another form type becomes the held failure.
                               If f Is screen Then steps(screen) Else onSearch(CType(f, KanjaSelf01))
                           Catch ex As Exception
                               failure = ex
                           End Try
                           ' The search screen is closed directly so control goes back to the
                           ' registration steps, which then read the picked ID.
                           If f Is screen Then Dialogs.ClickToolButton(screen.tbaMenu, 0) Else f.Close()
                       End Sub
            ' A False start fails the test before the screen is shown.
            Assert.True(screen.pufnc_Start())
            screen.ShowDialog()
            screen.pusub_End()
            screen.Close()
            If failure IsNot Nothing Then Throw New Exception("A step on the screen failed.", failure)
            Return d.Messages.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Chooses the toolbar mode, types the ID and presses 入力開始; the refused-ID test shows the name
    ''' box stays disabled when the start is rejected.
    ''' </summary>
    Private Shared Sub Start(ByVal s As KanjaHoshuf01, ByVal mode As Integer, ByVal id As String)
        Dialogs.ClickToolButton(s.tbaMenu, mode)
        s.uctKanjaId.Text = id
        s.cmdKanjaStart.PerformClick()
    End Sub

    ' A patient born 70 years and 10 days ago, registered and last updated on 2020/01/01.
    Private Shared Sub Register(ByVal id As String, ByVal name As String, ByVal kana As String)
        ' Values are positional and must follow the column order of tm_KanjaInfo; because the
        ' birthday passed ten days ago, the age to expect is 70 and not 69.
        TestEnv.Query(String.Format("INSERT INTO tm_KanjaInfo VALUES ('{0}', '{1}', '{2}', '{3:yyyy-MM-dd}', '1', '男性', 0, NULL, 0, 'スモン', '歩行障害', '2020-01-01', '2020-01-01')",
                                    id, name, kana, Today.AddYears(-70).AddDays(-10)))
    End Sub

    Private Shared Function Patient(ByVal id As String) As DataRow
        ' SingleOrDefault gives Nothing when the ID is absent, which the delete and missing-name
        ' tests assert, and throws if the ID occurs twice.
        Return TestEnv.Query("SELECT * FROM tm_KanjaInfo WHERE kanja_id = '" & id & "'").Rows.Cast(Of DataRow).SingleOrDefault()
    End Function

    <Fact>
    Public Sub AddWritesThePatientWithAgeAndDates()
        TestEnv.NewWorkFolder(True)
        Dim birth As Date = Today.AddYears(-70).AddDays(-10)
        Dim age As String = Nothing
        Dim messages As String() = Run(Sub(s)
                                           Start(s, Add, "000001")
                                           s.uctKanjaNm.Text = "鈴木　花子"
                                           s.uctKanjaKana.Text = "ｽｽﾞｷ ﾊﾅｺ"
                                           s.optWoman.Checked = True
                                           ' The age is read only after focus has entered the
                                           ' birth box and moved on, as when a user tabs through
                                           ' the form.
                                           s.ucdBirthYmd.Focus()
                                           s.ucdBirthYmd.Text = birth.ToString("yyyy/MM/dd")
                                           s.uctByomei.Focus()
                                           age = s.ucnNenrei.Text
                                           s.uctByomei.Text = "脳梗塞"
                                           s.uctShogaimei.Text = "片麻痺"
                                           Dialogs.ClickToolButton(s.tbaMenu, Exe)
                                       End Sub)
        ' One message for the registration plus the end question; no validation message appears.
        Assert.Equal({"患者ＩＤ：000001 の情報を登録しました。", EndQuestion}, messages)
        Assert.Equal("70", age)
        Dim r As DataRow = Patient("000001")
        Assert.Equal({"鈴木　花子", "ｽｽﾞｷ ﾊﾅｺ", "2", "女性", "脳梗塞", "片麻痺"}, {r("kanja_nm"), r("kanja_kana"), r("seibetsu"), r("seibetsu_nm"), r("byomei"), r("shogaimei")})
        Assert.Equal(birth, r("birth_ymd"))
        Assert.Equal({Today, Today}, {CDate(r("toroku_ymd")).Date, CDate(r("koshin_ymd")).Date})
    End Sub

    <Fact>
    Public Sub ShiftTabMovesBackFromTheKanaToTheName()
        TestEnv.NewWorkFolder(True)
        Dim focused As String = ""
        Run(Sub(s)
                Start(s, Add, "000001")
                s.uctKanjaKana.Focus()
                TestEnv.PressKey(s.uctKanjaKana, Keys.Shift Or Keys.Tab)
                focused = s.ActiveControl.Name
            End Sub)
        Assert.Equal("uctKanjaNm", focused)
    End Sub

    <Fact>
    Public Sub AddRefusesARegisteredId()
        TestEnv.NewWorkFolder(True)
        Register("000001", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ")
        ' Starts True so the assert below only passes if the steps ran and read a disabled name
        ' box.
        Dim started As Boolean = True
        Dim messages As String() = Run(Sub(s)
                                           Start(s, Add, "000001")
                                           started = s.uctKanjaNm.Enabled
                                       End Sub)
        Assert.Equal({"患者ＩＤ：000001 は登録済みです。", EndQuestion}, messages)
        Assert.False(started)
        Assert.Equal("山田　太郎", Patient("000001")("kanja_nm"))
    End Sub

    <Fact>
    Public Sub AddWithoutNameIsReportedAndWritesNothing()
        TestEnv.NewWorkFolder(True)
        Dim messages As String() = Run(Sub(s)
                                           Start(s, Add, "000001")
                                           ' Every other field is filled, so the only message is
                                           ' the one about the missing name.
                                           s.uctKanjaKana.Text = "ﾔﾏﾀﾞ"
                                           s.optMan.Checked = True
                                           s.ucdBirthYmd.Text = "1950/01/05"
                                           Dialogs.ClickToolButton(s.tbaMenu, Exe)
                                       End Sub)
        Assert.Equal({"氏名は省略不可です。", EndQuestion}, messages)
        Assert.Null(Patient("000001"))
    End Sub

    <Fact>
    Public Sub UpdateShowsThePatientAndSavesTheChanges()
        TestEnv.NewWorkFolder(True)
        Register("000001", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ")
        Dim shown As String = Nothing
        Dim messages As String() = Run(Sub(s)
                                           Start(s, Upd, "000001")
                                           ' Read before any change, so it shows what 入力開始 loaded:
                                           ' the seeded name and registration date.
                                           shown = s.uctKanjaNm.Text & "/" & s.ucdTorokuYmd.Text
                                           s.uctKanjaNm.Text = "山田　次郎"
                                           ' Ticking the end flag makes the save store end_kbn, an
                                           ' end age of 70 and today's end date, while the
                                           ' registration date keeps its seeded value.
                                           s.chkEndKbn.Checked = True
                                           Dialogs.ClickToolButton(s.tbaMenu, Exe)
                                       End Sub)
        Assert.Equal({"患者ＩＤ：000001 の情報を更新しました。", EndQuestion}, messages)
        Assert.Equal("山田　太郎/2020/01/01", shown)
        Dim r As DataRow = Patient("000001")
        Assert.Equal({"山田　次郎", "True", "70"}, {r("kanja_nm"), r("end_kbn").ToString(), r("end_age").ToString()})
        Assert.Equal({Today, #1/1/2020#, Today}, {CDate(r("end_ymd")).Date, CDate(r("toroku_ymd")), CDate(r("koshin_ymd")).Date})
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePatientShown()
        TestEnv.NewWorkFolder(True)
        Register("000001", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ")
        Register("000002", "鈴木　花子", "ｽｽﾞｷ ﾊﾅｺ")
        Dim shown As String = Nothing
        Dim messages As String() = Run(Sub(s)
                                           Start(s, Del, "000001")
                                           ' In delete mode the run button reads 削除 and the
                                           ' patient's data is loaded for viewing; the second
                                           ' patient must survive the delete.
                                           shown = s.tbaMenu.Buttons(Exe).Text & "/" & s.uctKanjaNm.Text
                                           Dialogs.ClickToolButton(s.tbaMenu, Exe)
                                       End Sub)
        Assert.Equal({"患者ＩＤ：000001 の情報を削除しました。", EndQuestion}, messages)
        Assert.Equal("削除/山田　太郎", shown)
        Assert.Null(Patient("000001"))
        Assert.NotNull(Patient("000002"))
    End Sub

    <Fact>
    Public Sub SearchListsMatchesAndHandsTheChosenIdBack()
        TestEnv.NewWorkFolder(True)
        Register("000001", "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ")
        Register("000002", "鈴木　花子", "ｽｽﾞｷ ﾊﾅｺ")
        Register("000003", "山田　一郎", "ﾔﾏﾀﾞ ｲﾁﾛｳ")
        Dim listed As New List(Of Integer)
        Dim picked As String = Nothing
        Run(Sub(s)
                ' cmdKanjaIdSel opens the search screen, which the second lambda drives; after it
                ' closes, the ID box holds the chosen patient's ID.
                Dialogs.ClickToolButton(s.tbaMenu, Upd)
                s.cmdKanjaIdSel.PerformClick()
                picked = s.uctKanjaId.Text
            End Sub,
            Sub(sel)
                sel.uctKanjaNm.Text = "山田"
                ' 山田 lists two of the three patients, toolbar button 2 empties the list, and
                ' adding the kana ｲﾁ narrows it to 000003, which button 4 hands back.
                sel.cmdSelStart.PerformClick()
                listed.Add(sel.dgvMeisai.RowCount)
                Dialogs.ClickToolButton(sel.tbaMenu, 2)
                listed.Add(sel.dgvMeisai.RowCount)
                sel.uctKanjaNm.Text = "山田"
                sel.uctKanjaKana.Text = "ｲﾁ"
                sel.cmdSelStart.PerformClick()
                listed.Add(sel.dgvMeisai.RowCount)
                Dialogs.ClickToolButton(sel.tbaMenu, 4)
            End Sub)
        Assert.Equal({2, 0, 1}, listed)
        Assert.Equal("000003", picked)
    End Sub

    <Fact>
    Public Sub KanaEnteredInTheNameFillsTheKanaBox()
        TestEnv.NewWorkFolder(True)
        Dim kana As New List(Of String)
        Run(Sub(s)
                Start(s, Add, "000001")
                ' Appending やまだ, a full-width space and たろう to the name yields the half-width ﾔﾏﾀﾞ
                ' ﾀﾛｳ with a half-width space; emptying the name empties the kana.
                s.uctKanjaNm.Text &= "やまだ"
                s.uctKanjaNm.Text &= "　たろう"
                kana.Add(s.uctKanjaKana.Text)
                s.uctKanjaNm.Text = ""
                kana.Add(s.uctKanjaKana.Text)
            End Sub)
        Assert.Equal({"ﾔﾏﾀﾞ ﾀﾛｳ", ""}, kana)
    End Sub

End Class
