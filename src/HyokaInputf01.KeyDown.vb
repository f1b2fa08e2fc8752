' Drives keyboard navigation for an evaluation-entry form and switches its input groups between
' entry stages. Each per-control handler passes the key to pvoComInp.pufnc_FctrlTreatGet and moves
' focus according to the result, which is 0, 1 or 2; any other result leaves focus where it is.
' Which toolbar button is pushed decides the processing mode: 2 is add, 3 is update, 4 is delete
' and 6 is inquiry. pvfnc_SelSwGet reads that mode, and pvsub_InputCtrl/pvsub_EnabledCtrl use it
' to lock or unlock control groups. The handlers share state in the fields pvsQNext, pvbEnterKey
' and pvsShoriMode. The patient ID has to be confirmed first, through pvsub_InputCtrl(20), before
' the detail fields and the question list can be used.
Option Strict Off
Option Explicit On

Partial Public Class HyokaInputf01
    Inherits System.Windows.Forms.Form
    '========================================================================================
    '   モジュール名    : コントロールイベント
    '========================================================================================

    Private Sub pvsub_cmdKanjaStart_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            ' The result of pufnc_FctrlTreatGet picks the branch. In branch 0 the entered ID is
            ' validated and confirmed. Branch 2 moves forward to the survey date, the survey year
            ' or the disease name, depending on the mode and lock state. Branch 1 returns to the
            ' ID in add mode and to the branch number in any other mode.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                ' The ID is checked only while the ID box is editable. After pvsub_InputCtrl(20)
                ' has locked it, this key goes straight to the disease name.
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    If uctKanjaId.ReadOnly = False Then
                        '   入力チェック
                        If pvfnc_KanjaIdChk() = False Then
                            '入力チェックエラー
                            '   エラーだった場合は前の項目に留まります。
                            If pvfnc_SelSwGet() = 2 Then
                                '   調査年月日ＹＭＤ
                                If uctChosaNen.Text = "" Then
                                    '調査年が未入力なら'   調査年へ張り付き
                                    With ucdChosaYmd
                                        .Focus()
                                        .SelectAll()
                                    End With
                                    ' Exiting here keeps focus on the blank date field. Without
                                    ' the exit, the code below would move focus back onto the ID
                                    ' box.
                                    Exit Sub
                                End If
                            Else
                                If uctChosaNen.Text = "" Then
                                    '調査年が未入力なら'   調査年へ張り付き
                                    With uctChosaNen
                                        .Focus()
                                        .SelectAll()
                                    End With
                                    Exit Sub
                                End If
                            End If
                            ' Reached when the ID check fails and the survey year is already
                            ' filled. In add mode this also covers the case where the year came
                            ' from the date, so focus stays on the ID for correction.
                            With uctKanjaId
                                .Focus()
                                .SelectAll()
                            End With
                        Else
                            'ＩＤのみの入力方法の場合はここで確定処理をする
                            If pvfnc_SelSwGet() = 2 Then
                                ' In add mode no branch number is typed, so a valid ID alone is
                                ' enough to run ValidateEntry and confirm the record.
                                If ValidateEntry() = False Then
                                    With uctKanjaId
                                        .Focus()
                                        .SelectAll()
                                    End With
                                    Exit Sub
                                End If
                                '患者情報が存在した
                                '   基本情報入力コントロール
                                Call pvsub_InputCtrl(20)
                                '   質問事項一覧Enter設定
                                With Me.ucHyokaInputf011
                                    ' pvsub_InputCtrl(20) has just locked the menu, the ID and the
                                    ' date fields and opened the detail group. pvsQNext is reset
                                    ' to the first question, and that question's panel is focused
                                    ' before focus leaves for the disease name.
                                    .pnlKaiQ000.Focus()
                                    pvsQNext = "cmdQ010"
                                    ' The panel name comes from characters 3 to 6 of pvsQNext. For
                                    ' example, "cmdQ010" gives "Q010", so the panel focused is
                                    ' "pnlKaiQ010".
                                    CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                                End With
                                '   障害名へ張り付き
                                With uctByomei
                                    .Focus()
                                    .SelectAll()
                                End With
                            Else
                                ' In every mode except add, confirmation waits until the branch
                                ' number can be typed. If ucnEdaNo is still read-only, focus goes
                                ' to the survey year instead.
                                If ucnEdaNo.ReadOnly = False Then
                                    If ValidateEntry() = False Then
                                        With ucnEdaNo
                                            .Focus()
                                            .SelectAll()
                                        End With
                                        Exit Sub
                                    End If
                                    '患者情報が存在した
                                    '   基本情報入力コントロール
                                    Call pvsub_InputCtrl(20)
                                    '   質問事項一覧Enter設定
                                    With Me.ucHyokaInputf011
                                        .pnlKaiQ000.Focus()
                                        pvsQNext = "cmdQ010"
                                        CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                                    End With
                                    '   障害名へ張り付き
                                    With uctByomei
                                        .Focus()
                                        .SelectAll()
                                    End With
                                Else
                                    'ＩＤのみの入力方法の場合はここで確定処理をする
                                    '   調査年へ張り付き
                                    With uctChosaNen
                                        ' Branch number is locked: focus goes to the survey year
                                        ' so the year and branch number can be finished first.
                                        .Focus()
                                        .SelectAll()
                                    End With
                                End If
                            End If
                        End If
                    Else
                        '   障害名へ張り付き
                        With uctByomei
                            .Focus()
                            .SelectAll()
                        End With
                    End If

                ' Forward move. It does not validate anything; it only picks the next field that
                ' can be typed in, based on the mode and the lock state.
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    If pvfnc_SelSwGet() = 2 Then
                        '   調査年月日ＹＭＤ
                        With ucdChosaYmd
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        ' After a confirmation, pvsub_InputCtrl(20) passes True to group 22, which
                        ' sets ucnEdaNo.ReadOnly to True. From then on, this branch skips the year
                        ' and goes to the disease name.
                        If ucnEdaNo.ReadOnly = False Then
                            '   調査年へ張り付き
                            With uctChosaNen
                                .Focus()
                                .SelectAll()
                            End With
                        Else
                            'ＩＤのみの入力方法の場合はここで確定処理をする
                            '   障害名へ張り付き
                            With uctByomei
                                .Focus()
                                .SelectAll()
                            End With
                        End If
                    End If


                ' Add mode has no branch-number step, so this result goes back to the ID. Every
                ' other mode goes to the branch number.
                Case 1
                    If pvfnc_SelSwGet() = 2 Then
                        With uctKanjaId
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        '   枝番へ張り付き
                        With ucnEdaNo
                            .Focus()
                            .SelectAll()
                        End With
                    End If

            End Select
        End With
    End Sub
    ''' <summary>
    ''' Each of the three results moves focus to the disease name, so this field never passes focus
    ''' to any other control.
    ''' </summary>
    Private Sub pvsub_uctKanjaNm_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 1
                    '１０ＫＥＹの送りデータからの同項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' The kana name field behaves like the name field: every result from pufnc_FctrlTreatGet goes
    ''' to the disease name.
    ''' </summary>
    Private Sub pvsub_uctKanjaKana_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 1
                    '１０ＫＥＹの送りデータからの同項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Enter is handled before pufnc_FctrlTreatGet is called and always goes to the disease name.
    ''' For other keys, result 0 does nothing and focus stays in the sex panel.
    ''' </summary>
    Private Sub pvs_pnlSeibetsu_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        If piKeyValue = Keys.Enter Then
            '障害名へ張り付き
            With uctByomei
                .Focus()
                .SelectAll()
            End With
            Exit Sub
        End If
        With pvoComInp
            ' This point is reached only for keys other than Enter, because the Enter case has
            ' already exited.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                ' Both radio buttons have their tab stop turned off before focus leaves, so
                ' tabbing does not land on them later.
                Case 1
                    '   前コントロール格納
                    Call pvsub_TabStop()
                    '   次コントロール格納
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' For result 0, a TAB keystroke is queued instead of setting focus directly. pvbEnterKey is
    ''' set first so that the date-check code can tell this synthetic move apart from a user's move.
    ''' </summary>
    Private Sub pvsub_ucdBirthYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    pvbEnterKey = True
                    ' SendKeys.Send posts the keystroke to the active window and returns at once.
                    ' The Exit Sub stops this handler from doing anything more before that TAB is
                    ' processed.
                    Call SendKeys.Send("{TAB}")
                    Exit Sub

                ' pvbEnterKey is shared with the end-date handler. Whichever of the two handlers
                ' next receives result 2 clears it.
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    If pvbEnterKey = True Then
                        '"SendKeys"により"enter"キーが押された場合の日付妥当性チェック時に
                        'おけるフォーカスをはじくのを抑制する場合
                        pvbEnterKey = False
                    End If
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 1
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' The age field ignores the direction: results 0, 1 and 2 all move focus to the disease name.
    ''' </summary>
    Private Sub pvsub_ucnNenrei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 2

                    '１０ＫＥＹの送りデータからの次項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 1
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Handles keys in the same way as the birth-date field and shares the same pvbEnterKey field.
    ''' Result 0 sets the flag and queues a TAB, and result 2 clears it.
    ''' </summary>
    Private Sub pvsub_ucdEndYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    pvbEnterKey = True
                    Call SendKeys.Send("{TAB}")
                    Exit Sub

                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    If pvbEnterKey = True Then
                        'SendKeysにより"enter"キーが押された場合の日付妥当性チェック時に
                        'おけるフォーカスをはじくのを抑制する場合
                        pvbEnterKey = False
                    End If
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 1
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Like the age field, every result from pufnc_FctrlTreatGet moves focus to the disease name.
    ''' </summary>
    Private Sub pvsub_ucnEndNenrei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '　　　前コントロール格納
                    '   次ｺﾝﾄﾛｰﾙ格納
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case 1
                    '   障害名へ張り付き
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Results 0 and 2 both go to the disability name. Result 1 leaves the input area and goes to
    ''' the toolbar menu.
    ''' </summary>
    Private Sub pvsub_uctByomei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    With uctShogaimei
                        .Focus()
                        .SelectAll()
                    End With
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '　　　前コントロール格納
                    '   次ｺﾝﾄﾛｰﾙ格納
                    With uctShogaimei
                        .Focus()
                        .SelectAll()
                    End With
                ' tbaMenu gets focus as a whole; no single button is chosen here.
                Case 1
                    '1ｺﾝﾄﾛｰﾙしか入力の無い場合：メニューボタン0へ張り付く
                    Me.tbaMenu.Focus()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Results 0 and 2 enter the question list at its first question, Q010, and land on whichever
    ''' option is checked, checking 2 first, then 1. Result 1 goes back to the disease name.
    ''' </summary>
    Private Sub pvsub_uctShogaimei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前項目送り
                    '   前ｺﾝﾄﾛｰﾙ格納
                    With ucHyokaInputf011
                        '質問一覧のパネルにコントロールを移す
                        Call .pnlKaiQ000.Focus()

                        '選択されているオプションボタンにコントロールを移す
                        If .optQ010_2.Checked = True Then
                            Call .optQ010_2.Focus()
                        ElseIf .optQ010_1.Checked = True Then
                            Call .optQ010_1.Focus()
                        Else
                            ' If no option for Q010 is checked, option 0 is checked first. This
                            ' makes entering the list by key set a default answer of 0.
                            .optQ010_0.Checked = True
                            Call .optQ010_0.Focus()
                        End If
                    End With
                Case 2
                    '１０ＫＥＹの送りデータからの次項目送り
                    '   次ｺﾝﾄﾛｰﾙ格納
                    '------------------------------
                    '質問一覧にコントロール移動
                    With ucHyokaInputf011
                        Call .pnlKaiQ000.Focus()

                        '選択されているオプションボタンにコントロールを移す
                        If .optQ010_2.Checked = True Then
                            Call .optQ010_2.Focus()
                        ElseIf .optQ010_1.Checked = True Then
                            Call .optQ010_1.Focus()
                        Else
                            .optQ010_0.Checked = True
                            Call .optQ010_0.Focus()
                        End If
                    End With

                ' Result 1 gives the opposite of the forward move: focus goes back to the disease
                ' name.
                Case 1
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' poSender has to be a Button whose name has at least seven characters, because both the cast
    ''' and Substring(3, 4) depend on this. Result 0 activates the outer panel, then the question's
    ''' own panel, then the button. Results 1 and 2 leave focus on the button.
    ''' </summary>
    Private Sub pvsub_cmdQ_KeyDown(ByVal poSender As System.Object, ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------

        Dim sSender As String

        ' For example, a sender named "cmdQ051" gives "Q051", which is used to find panel
        ' "pnlKaiQ051".
        sSender = CType(poSender, Button).Name.Substring(3, 4)
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    ' The outer panel is focused first, then the inner one, so that each
                    ' container's active control ends on this question before the button itself
                    ' takes focus.
                    With ucHyokaInputf011
                        '質問一覧のパネルにコントロールを移す
                        Call .pnlKaiQ000.Focus()
                        'そのコントロールのパネルにコントロールを移す
                        Call CType(.Controls("pnlKai" & sSender), Panel).Focus()
                        'そのコントロールにコントロールを移す
                        Call CType(poSender, Button).Focus()
                    End With
                ' Results 1 and 2 do not advance. They only focus the sender button again.
                Case 2
                    Call CType(poSender, Button).Focus()
                Case 1
                    Call CType(poSender, Button).Focus()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' The key and shift values are not looked at. Each call advances pvsQNext one step along the
    ''' fixed question order and focuses that question's panel.
    ''' </summary>
    Private Sub pvsub_cmdQNext_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   キー制御
        '   パン押下され得る時の制御
        '---------------------------------------------------------------------------------------
        Dim sSender As String

        With ucHyokaInputf011
            '質問一覧のパネルにコントロールを移す
            Call .pnlKaiQ000.Focus()

            sSender = pvsQNext
            ' If pvsQNext holds a value not listed here, it is left unchanged, and the same panel
            ' is focused again.
            Select Case sSender
                Case "cmdQ010"
                    pvsQNext = "cmdQ020"
                Case "cmdQ020"
                    pvsQNext = "cmdQ030"
                Case "cmdQ030"
                    pvsQNext = "cmdQ040"
                Case "cmdQ040"
                    pvsQNext = "cmdQ050"
                Case "cmdQ050"
                    pvsQNext = "cmdQ051"
                Case "cmdQ051"
                    pvsQNext = "cmdQ060"
                Case "cmdQ060"
                    pvsQNext = "cmdQ070"
                Case "cmdQ070"
                    pvsQNext = "cmdQ080"
                Case "cmdQ080"
                    pvsQNext = "cmdQ090"
                Case "cmdQ090"
                    pvsQNext = "cmdQ100"
                Case "cmdQ100"
                    pvsQNext = "cmdQ110"
                Case "cmdQ110"
                    pvsQNext = "cmdQ120"
                Case "cmdQ120"
                    pvsQNext = "cmdQ121"
                Case "cmdQ121"
                    pvsQNext = "cmdQ130"
                ' Q130 is the last question, so it maps to itself. Further presses keep focus on
                ' its panel.
                Case "cmdQ130"
                    pvsQNext = "cmdQ130"
            End Select
            'そのコントロールのパネルにコントロールを移す
            Call CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()

        End With

    End Sub
    ''' <summary>
    ''' Only result 0 does anything. It checks that FAI data exists. In every mode except inquiry,
    ''' it offers to save (or to delete, in delete mode). Then it stores the current keys for the
    ''' caller and closes the form.
    ''' </summary>
    Private Sub pvsub_cmdFaiIdo_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        Dim sMsg As String
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前ボタン移動
                    If pvfnc_FaiRead() = False Then
                        'エラーメッセージ
                        Call MsgBox("ＦＡＩの登録データがありません", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "メッセージ")
                        Exit Sub
                    End If
                    ' Inquiry mode (PVS_MENU_SEL) skips the prompt entirely and goes straight to
                    ' passing the keys back.
                    If pvsShoriMode <> PVS_MENU_SEL Then
                        '照会モードじゃないとき
                        If pvfnc_SelSwGet() = 4 Then
                            '   「削除を行って移動しますか？」
                            sMsg = "削除を行って移動しますか？"
                        Else
                            '   「保存を行って移動しますか？」
                            sMsg = "保存を行って移動しますか？"
                        End If
                        ' Answering No skips saving but does not cancel the move. The code falls
                        ' through, stores the keys and still closes the form.
                        If MsgBox(sMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認メッセージ") = MsgBoxResult.Yes Then
                            ' In delete mode the input check is skipped, because nothing entered
                            ' is being saved.
                            If pvfnc_SelSwGet() <> 4 Then
                                '   入力チェック
                                If pvfnc_ExecuteChk() = False Then
                                    Exit Sub
                                End If
                            End If
                            '"マウスカーソルを砂時計にする
                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                            '   処理実行
                            If pvfnc_Execute() = False Then
                                '"通常のマウスカーソルに戻す
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                ' If execution fails, the form stays open and nothing is passed to
                                ' the caller, so the user can correct the entry.
                                Exit Sub
                            End If
                            '"マウスカーソルをもとに戻す
                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        End If
                    End If
                    '呼び出し元モジュールへのデータを格納
                    pvsJiShori = PVS_FAI
                    '処理モード格納
                    pvsShoriMode = pvfnc_SelSwNmGet()
                    '調査年月日ＹＭＤ
                    pvoChosaYmd = ucdChosaYmd.ucDateTimeValue
                    '調査年
                    pviChosaNen = CInt(uctChosaNen.Text)
                    pvsKanjaId = uctKanjaId.Text
                    ' CInt needs uctChosaNen.Text to be numeric here. Both CInt conversions assume
                    ' the year and branch number were filled in during confirmation.
                    pviEdaNo = CInt(ucnEdaNo.ucValue)
                    ' pvsJiShori and the key fields are written before Close, so code that reads
                    ' them after the form shuts sees the values.
                    Call Me.Close()

                ' Results 2 and 1 have no target from this button and do nothing.
                Case 2
                    '１０ＫＥＹの送りデータからの次ボタン移動
                    '   本来は移動するボタンはありえない
                Case 1
                    '押す本来はありえない
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Does the same as the FAI move button, but checks SDL data with pvfnc_SdlRead and stores
    ''' PVS_SDL as the next process.
    ''' </summary>
    Private Sub pvsub_cmdSdlIdo_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        '---------------------------------------------------------------------------------------
        '   送り制御
        '       Ｒキー：        次コントロールへ
        '       Ｌキー：        前コントロールへ
        '       上記以外：      次コントロールへ
        '---------------------------------------------------------------------------------------
        Dim sMsg As String
        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '１０ＫＥＹの送りデータからの前ボタン移動
                    '   SDLの呼び出し
                    If pvfnc_SdlRead() = False Then
                        'エラーメッセージ
                        Call MsgBox("ＳＤＬの登録データがありません", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "メッセージ")
                        Exit Sub
                    End If
                    If pvsShoriMode <> PVS_MENU_SEL Then
                        '照会モードじゃないとき
                        If pvfnc_SelSwGet() = 4 Then
                            '   「削除を行って移動しますか？」
                            sMsg = "削除を行って移動しますか？"
                        Else
                            '   「保存を行って移動しますか？」
                            sMsg = "保存を行って移動しますか？"
                        End If
                        ' As with the FAI move, answering No still continues to the move below
                        ' without saving.
                        If MsgBox(sMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認メッセージ") = MsgBoxResult.Yes Then
                            If pvfnc_SelSwGet() <> 4 Then
                                '   入力チェック
                                If pvfnc_ExecuteChk() = False Then
                                    Exit Sub
                                End If
                            End If
                            '"マウスカーソルを砂時計にする
                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                            '   処理実行
                            If pvfnc_Execute() = False Then
                                '"通常のマウスカーソルに戻す
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                Exit Sub
                            End If
                            '"マウスカーソルをもとに戻す
                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        End If
                    End If

                    '呼び出し元モジュールへのデータを格納
                    pvsJiShori = PVS_SDL
                    '処理モード格納
                    pvsShoriMode = pvfnc_SelSwNmGet()
                    '調査年月日ＹＭＤ
                    pvoChosaYmd = ucdChosaYmd.ucDateTimeValue
                    '調査年
                    pviChosaNen = CInt(uctChosaNen.Text)
                    pvsKanjaId = uctKanjaId.Text
                    pviEdaNo = CInt(ucnEdaNo.ucValue)
                    ' The form closes only after all key fields have been stored for the caller.
                    Call Me.Close()

                Case 2
                    '１０ＫＥＹの送りデータからの次ボタン移動
                    '   本来は移動するボタンはありえない
                Case 1
                    '押す本来はありえない
            End Select
        End With
    End Sub
    ''' <summary>
    ''' A button normally uses the arrow keys for focus navigation and never sees them in KeyDown.
    ''' Setting IsInputKey makes them arrive at the button's KeyDown, where the routing handlers can
    ''' act on them.
    ''' </summary>
    Private Sub pvsub_ButtonKeyStop(ByVal poSender As System.Object, ByVal poE As System.Windows.Forms.PreviewKeyDownEventArgs)
        '---------------------------------------------------------------------------------------
        ' 機能      : 方向キーを送り処理以外で使う時の方向キー制御処理を行う
        ' 機能説明  : 各ボタンの"PreviewKeyDown"イベントに登録
        '             戻り値と機能の関係については呼び出し側(コントロール)での定義と同一である
        '---------------------------------------------------------------------------------------
        With poE
            Select Case .KeyCode
                ' Only the four arrow keys are marked. All other keys keep their default handling.
                Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Down
                    '方向キーを入力キーとして識別
                    .IsInputKey = True
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Checks toolbar buttons 2, 3, 4 and 6 in that order and returns the index of the first one
    ''' that is pushed. If none is pushed, the function ends without a Return, so it gives 0, the
    ''' Integer default. Callers treat 0 as neither add, delete nor inquiry.
    ''' </summary>
    Private Function pvfnc_SelSwGet() As Integer
        '---------------------------------------------------------------------------------------
        ' 機能      : 処理種別の取得
        ' 返り値    : 押されているメニューボタンの位置
        '---------------------------------------------------------------------------------------
        With Me.tbaMenu.Buttons
            If .Item(2).Pushed = True Then
                '----------------------------------------------
                '   追加
                Return 2
            ElseIf .Item(3).Pushed = True Then
                '----------------------------------------------
                '   修正
                Return 3
            ElseIf .Item(4).Pushed = True Then
                '----------------------------------------------
                '   削除
                Return 4
            ElseIf .Item(6).Pushed = True Then
                '----------------------------------------------
                '   照会
                Return 6
            End If
        End With
    End Function
    ''' <summary>
    ''' Follows the same order of checks as pvfnc_SelSwGet, but returns the mode constant. The
    ''' result starts as an empty string, which is what comes back when no button is pushed.
    ''' </summary>
    Private Function pvfnc_SelSwNmGet() As String
        '---------------------------------------------------------------------------------------
        ' 機能      : 処理種別モードの取得
        '---------------------------------------------------------------------------------------
        pvfnc_SelSwNmGet = ""
        With Me.tbaMenu.Buttons
            If .Item(2).Pushed = True Then
                '----------------------------------------------
                '   追加
                Return PVS_MENU_ADD
            ElseIf .Item(3).Pushed = True Then
                '----------------------------------------------
                '   修正
                Return PVS_MENU_UPD
            ElseIf .Item(4).Pushed = True Then
                '----------------------------------------------
                '   削除
                Return PVS_MENU_DEL
            ElseIf .Item(6).Pushed = True Then
                '----------------------------------------------
                '   照会
                Return PVS_MENU_SEL
            End If
        End With
    End Function
    ''' <summary>
    ''' Group 10 is the ID-entry stage, when the menu and ID are usable and the detail groups are
    ''' off. Group 20 is the post-confirmation stage, when the menu and ID are locked and the
    ''' details are opened according to the mode. Any other value changes nothing.
    ''' </summary>
    Private Sub pvsub_InputCtrl(ByVal plCtrlGrp As Long)
        '---------------------------------------------------------------------------------------
        '   機能:
        '       患者情報、事案情報、ｺﾒﾝﾄのＥｎａｂｌｅプロパティを各処理モード毎に設定
        '---------------------------------------------------------------------------------------
        Select Case plCtrlGrp
            ' In add mode the survey date becomes editable and the year and branch number are
            ' locked. In every other mode the reverse applies, because group 21 and group 22 take
            ' a read-only flag rather than an enabled flag.
            Case 10
                Call pvsub_EnabledCtrl(10, True)
                Call pvsub_EnabledCtrl(20, True)
                If pvfnc_SelSwGet() = 2 Then
                    Call pvsub_EnabledCtrl(21, False)
                    Call pvsub_EnabledCtrl(22, True)
                Else
                    Call pvsub_EnabledCtrl(21, True)
                    Call pvsub_EnabledCtrl(22, False)
                End If
                Call pvsub_EnabledCtrl(30, False)
                Call pvsub_EnabledCtrl(40, False)

            ' Groups 21 and 22 are passed True here, which makes the date, year and branch number
            ' read-only once the ID is confirmed.
            Case 20
                '基本情報
                Call pvsub_EnabledCtrl(10, False)
                Call pvsub_EnabledCtrl(20, False)
                Call pvsub_EnabledCtrl(21, True)
                Call pvsub_EnabledCtrl(22, True)
                ' Mode 6 (inquiry) opens the details with the names read-only and button 9
                ' disabled. Mode 4 (delete) keeps the names read-only but enables button 9. Any
                ' other mode, 0 included, makes the names editable and enables button 9.
                If pvfnc_SelSwGet() = 6 Then
                    Call pvsub_EnabledCtrl(30, True)
                    Call pvsub_EnabledCtrl(31, True)
                    Call pvsub_EnabledCtrl(40, False)
                ElseIf pvfnc_SelSwGet() = 4 Then
                    '削除時のSDL移動可能を制御するコントロールを表示
                    Call pvsub_EnabledCtrl(30, True)
                    Call pvsub_EnabledCtrl(31, True)
                    Call pvsub_EnabledCtrl(40, True)
                Else
                    Call pvsub_EnabledCtrl(30, True)
                    Call pvsub_EnabledCtrl(31, False)
                    Call pvsub_EnabledCtrl(40, True)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Applies pbEna to one control group. Groups 10, 20, 30 and 40 treat True as enabled or
    ''' editable. Groups 21, 22 and 31 write pbEna straight to ReadOnly, so True locks them. Numbers
    ''' from 10 to 40 that are not listed, and numbers outside that range, do nothing.
    ''' </summary>
    Private Sub pvsub_EnabledCtrl(ByVal plCtrlGrp As Long, ByVal pbEna As Boolean)
        '---------------------------------------------------------------------------------------
        ' 機能      : 指定された入力用コントロールグループのEnb.プロパティを操作する
        '---------------------------------------------------------------------------------------
        Select Case plCtrlGrp
            Case 10 To 40
                Select Case plCtrlGrp
                    Case 10
                        With Me.tbaMenu.Buttons
                            .Item(2).Enabled = pbEna
                            .Item(3).Enabled = pbEna
                            .Item(4).Enabled = pbEna
                            .Item(6).Enabled = pbEna
                        End With
                    Case 20
                        ' The ID box is the one group where ReadOnly is set as the inverse of
                        ' pbEna. Its background colour follows, so a locked ID looks like an
                        ' inactive control.
                        uctKanjaId.ReadOnly = Not pbEna
                        If uctKanjaId.ReadOnly = False Then
                            '"ＩＤ入力可能時の背景変更
                            uctKanjaId.BackColor = System.Drawing.SystemColors.Window
                        Else
                            '"入力不可能色に変更
                            uctKanjaId.BackColor = System.Drawing.SystemColors.Control
                        End If
                        Me.cmdKanjaIdSel.Enabled = pbEna
                        Me.cmdKanjaStart.Enabled = pbEna
                    Case 21
                        ' In this group True means read-only. pvsub_InputCtrl relies on this when
                        ' it passes False in add mode to open the date.
                        ucdChosaYmd.ReadOnly = pbEna
                    Case 22
                        uctChosaNen.ReadOnly = pbEna
                        ucnEdaNo.ReadOnly = pbEna
                    Case 30
                        With Me
                            '氏名
                            uctKanjaNm.Enabled = pbEna
                            '仮名
                            uctKanjaKana.Enabled = pbEna
                            '性別
                            pnlSeibetsu.Enabled = pbEna
                            '生年月日
                            ucdBirthYmd.Enabled = pbEna
                            '年齢
                            ucnNenrei.Enabled = pbEna
                            '終了日
                            ucdEndYmd.Enabled = pbEna
                            '傷病名
                            uctByomei.Enabled = pbEna
                            '障がい名
                            uctShogaimei.Enabled = pbEna
                            '質問一覧
                            tlpCmdQ.Enabled = pbEna
                            ' Group 30 uses Enabled, not ReadOnly. Turning it off also disables
                            ' the question list and both move buttons, so their key handlers
                            ' cannot be reached.
                            ucHyokaInputf011.Enabled = pbEna
                            cmdQNext.Enabled = pbEna
                            cmdFaiIdo.Enabled = pbEna
                            cmdSdlIdo.Enabled = pbEna
                        End With
                    Case 31
                        '傷病名
                        uctByomei.ReadOnly = pbEna
                        '障がい名
                        uctShogaimei.ReadOnly = pbEna
                    Case 40
                        ' Group 40 controls only toolbar button 9, which pvsub_InputCtrl enables
                        ' in the add, update and delete modes.
                        Me.tbaMenu.Buttons.Item(9).Enabled = pbEna
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Called from the sex panel handler for result 1. Both radio buttons are set back to no tab
    ''' stop, to match how they are set up in the designer.
    ''' </summary>
    Private Sub pvsub_TabStop()
        '---------------------------------------------------------------------------------------
        ' 機能説明  : ラジオボタンのタブ停止の設定のし直しを行う
        ' 備考      : ""ラジオボタンはプロパティでの設定はタブストップしない設定にしている
        '---------------------------------------------------------------------------------------
        Me.optMan.TabStop = False
        Me.optWoman.TabStop = False
    End Sub
    ''' <summary>
    ''' Resets the question area for a new record. It clears the answers, sets the answer lock
    ''' according to the mode, blanks the derived labels and totals, and points pvsQNext back at the
    ''' first question.
    ''' </summary>
    Private Sub pvsub_InitDisp()
        '---------------------------------------------------------------------------------------
        ' 機能説明  : 問診事項、集計結果の画面初期表示設定
        '---------------------------------------------------------------------------------------
        With Me
            Call .ucHyokaInputf011.pusub_OptClear()
            ' Answers are opened with True only when the mode is neither 4 (delete) nor 6
            ' (inquiry). Mode 0, when no button is pushed, therefore counts as editable.
            If .pvfnc_SelSwGet() <> 4 Then
                If .pvfnc_SelSwGet() <> 6 Then
                    '入力可能
                    Call .ucHyokaInputf011.pusub_OptReadOnly(True)
                Else
                    '入力不可
                    Call .ucHyokaInputf011.pusub_OptReadOnly(False)
                End If
            Else
                '入力不可
                Call .ucHyokaInputf011.pusub_OptReadOnly(False)
            End If
            '問診事項
            QuestionLabelQ051.Text = "-"
            QuestionLabelQ121.Text = "-"
            '集計結果
            lblP1.Text = CStr(0)
            ' The totals are set to the text "0", not left blank, while the standard labels next
            ' to them are emptied.
            lblP2.Text = CStr(0)
            lblPG.Text = CStr(0)
            StandardLabel1.Text = ""
            StandardHighLabel1.Text = ""
            StandardLabel2.Text = ""
            StandardHighLabel2.Text = ""
            StandardLabelGroup.Text = ""
            StandardHighLabelGroup.Text = ""
            ' Resetting pvsQNext here means the next pvsub_cmdQNext_KeyDown call moves from Q010
            ' to Q020.
            pvsQNext = "cmdQ010"
            Call .ucHyokaInputf011.pnlKaiQ000.Focus()
            Call CType(.ucHyokaInputf011.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
            ' Each question label's background is set back to the normal window colour. Any colour
            ' set earlier is cleared.
            QuestionLabelQ010.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ020.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ030.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ040.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ050.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ051.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ060.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ070.BackColor = System.Drawing.SystemColors.Window
            lblQ080.BackColor = System.Drawing.SystemColors.Window
            lblQ090.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ100.BackColor = System.Drawing.SystemColors.Window
            lblQ110.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ120.BackColor = System.Drawing.SystemColors.Window
            QuestionLabelQ121.BackColor = System.Drawing.SystemColors.Window
            lblQ130.BackColor = System.Drawing.SystemColors.Window
        End With
    End Sub
    ''' <summary>
    ''' Checks that ucdChosaYmd holds a valid date. On success the survey year is filled from it. On
    ''' failure the year is cleared, so the year field never holds a year that disagrees with the
    ''' date. This also affects the blank-year checks in pvsub_cmdKanjaStart_KeyDown.
    ''' </summary>
    Private Function pvfnc_ChosaYmdChk() As Boolean
        '---------------------------------------------------------------------------------------
        '   機能：
        '       入力チェック 調査年月日チェック
        '       無効な日付や入力がなければ未入力とする。
        '   返り値：
        '       True：調査年月日の入力が正常である。
        '       False：無効な調査年月日の入力がある
        '---------------------------------------------------------------------------------------
        If ucdChosaYmd.ucValue = "" Then
            ' An empty ucValue together with text other than the blank date mask means something
            ' was typed that is not a valid date. If the text equals the mask, the date was left
            ' out.
            If ucdChosaYmd.Text <> "    /  /" Then
                Call MsgBox("日付が正しくありません。", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "エラーメッセージ")
            Else
                Call MsgBox("調査年月日は省略不可です。", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "エラーメッセージ")
            End If
            With ucdChosaYmd
                .Focus()
                .SelectAll()
            End With
            ' The year is cleared when the check fails, so an earlier year derived from a valid
            ' date does not stay behind.
            uctChosaNen.Text = ""
            Return False
        End If

        ' The year is taken from the date with DatePart, so the year field always matches the date
        ' part of a successful check.
        uctChosaNen.Text = CStr(DatePart(DateInterval.Year, ucdChosaYmd.ucDateTimeValue))

        Return True
    End Function

    ''' <summary>
    ''' Checks only that the survey year is not blank. If it is blank, a message is shown, focus and
    ''' selection are placed on the year field, and False is returned.
    ''' </summary>
    Private Function pvfnc_ChosaNenChk() As Boolean
        '---------------------------------------------------------------------------------------
        '   機能：
        '       入力チェック 調査年チェック
        '---------------------------------------------------------------------------------------
        If uctChosaNen.Text = "" Then
            Call MsgBox("調査年は省略不可です。", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "エラーメッセージ")
            With uctChosaNen
                .Focus()
                .SelectAll()
            End With
            Return False
        End If
        Return True
    End Function


End Class
