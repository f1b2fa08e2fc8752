Option Strict On
Option Explicit On

Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

#Region "Propaty 呼出し変数宣言"
    ''' <summary>
    ''' None of these properties validate, trim or convert anything. What the caller assigns is
    ''' returned unchanged, so any checks belong with the callers or the readers.
    ''' </summary>
    Public Property pJiShori() As String
        Get
            Return pvsJiShori
        End Get
        Set(ByVal Value As String)
            pvsJiShori = Value
        End Set
    End Property

    ''' <summary>
    ''' Any string is accepted, including Nothing or an empty string. No set of allowed modes is
    ''' enforced here.
    ''' </summary>
    Public Property pShoriMode() As String
        Get
            Return pvsShoriMode
        End Get
        Set(ByVal Value As String)
            ' pvfnc_EdaNoChk reads this field. In mode 2 an empty value routes to
            ' pvfnc_FaiCountRead, and any other value routes to pvfnc_FaiRead.
            pvsShoriMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from pChosaNen, and setting either one leaves the other untouched. Callers
    ''' must keep the year consistent with the date themselves.
    ''' </summary>
    Public Property pChosaYmd() As DateTime
        Get
            Return pvoChosaYmd
        End Get
        Set(ByVal Value As DateTime)
            ' Only the backing field changes. ucdChosaYmd is not updated here.
            pvoChosaYmd = Value
        End Set
    End Property

    ''' <summary>
    ''' No range check, so zero or a negative year is kept as given.
    ''' </summary>
    Public Property pChosaNen() As Integer
        Get
            Return pviChosaNen
        End Get
        Set(ByVal Value As Integer)
            pviChosaNen = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing or an empty string is stored as is, so readers must handle a missing value.
    ''' </summary>
    Public Property pKanjaId() As String
        Get
            Return pvsKanjaId
        End Get
        Set(ByVal Value As String)
            pvsKanjaId = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this does not touch ucnEdaNo, so the text box and this value can differ. There
    ''' is no range check, so zero or negative numbers are kept as given.
    ''' </summary>
    Public Property pEdaNo() As Integer
        Get
            Return pviEdaNo
        End Get
        Set(ByVal Value As Integer)
            pviEdaNo = Value
        End Set
    End Property
#End Region

#Region "イベント"
    '起動時処理
    Private Sub HyokaInputf02_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs once, before the form is first shown, so pvsub_Load runs ahead of pvsub_Shown.
        pvsub_Load()
    End Sub

    'アクティブ時処理
    Private Sub HyokaInputf02_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains activation, not only at startup, so
        ' pvsub_Activated can run many times.
        pvsub_Activated()
    End Sub

    'Shown後処理
    Private Sub HyokaInputf02_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires once, after the form is first displayed.
        pvsub_Shown()
    End Sub

    'ツールメニュー選択処理（ボタンの位置で処理を選ぶ）
    Private Sub tbaMenu_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaMenu.ButtonClick
        ' The action is chosen by the clicked button's index in tbaMenu.Buttons, so inserting,
        ' removing or reordering toolbar buttons changes which action each one runs.
        pvsub_ToolMenu(tbaMenu.Buttons.IndexOf(e.Button))
    End Sub

    'ツールメニューキー入力処理
    Private Sub tbaMenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbaMenu.KeyDown
        ' Each KeyDown handler passes the raw KeyValue and Shift flag on, so the key rules live in
        ' the pvsub_ methods, not here.
        pvsub_tbaMenu_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '調査年月日キー入力処理
    Private Sub ucdChosaYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdChosaYmd.KeyDown
        pvsub_ucdChosaYmd_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '調査年キー入力処理
    Private Sub uctChosaNen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctChosaNen.KeyDown
        pvsub_uctChosaNen_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '患者ＩＤキー入力処理
    Private Sub uctKanjaId_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaId.KeyDown
        pvsub_uctKanjaId_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '枝番キー入力処理
    Private Sub ucnEdaNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnEdaNo.KeyDown
        pvsub_ucnEdaNo_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '患者ＩＤ選択ボタン（クリックはShiftなしのEnterとして扱う）
    Private Sub cmdKanjaIdSel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKanjaIdSel.Click
        ' The click and KeyDown paths share one method, so a change to pvsub_cmdKanjaIdSel_KeyDown
        ' affects both mouse and keyboard use.
        pvsub_cmdKanjaIdSel_KeyDown(Keys.Enter, False)
    End Sub

    Private Sub cmdKanjaIdSel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaIdSel.KeyDown
        pvsub_cmdKanjaIdSel_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '入力開始ボタン
    Private Sub cmdKanjaStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKanjaStart.Click
        ' As with the ID-select button, a click reaches the same method as the Enter key.
        pvsub_cmdKanjaStart_KeyDown(Keys.Enter, False)
    End Sub

    Private Sub cmdKanjaStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaStart.KeyDown
        pvsub_cmdKanjaStart_KeyDown(e.KeyValue, e.Shift)
    End Sub

    'ボタンのプレビューキー入力処理（矢印キーをボタンのキー入力とする）
    Private Sub cmd_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) _
        Handles cmdKanjaIdSel.PreviewKeyDown, cmdKanjaStart.PreviewKeyDown, cmdQNext.PreviewKeyDown, cmdBiIdo.PreviewKeyDown, cmdSdlIdo.PreviewKeyDown
        ' One handler serves all five buttons, so pvsub_ButtonKeyStop gets the sender to tell them
        ' apart.
        pvsub_ButtonKeyStop(sender, e)
    End Sub

    '患者名キー入力処理
    Private Sub uctKanjaNm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaNm.KeyDown
        pvsub_uctKanjaNm_KeyDown(e.KeyValue, e.Shift)
    End Sub

    'カナ名キー入力処理
    Private Sub uctKanjaKana_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaKana.KeyDown
        pvsub_uctKanjaKana_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '性別ラジオCheckedChanged、GotFocus時処理
    Private Sub pnlSeibetsu_TabStop(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles optMan.CheckedChanged, optWoman.CheckedChanged, optMan.GotFocus, optWoman.GotFocus
        ' CheckedChanged fires on both radio buttons when the selection switches, and GotFocus
        ' fires as well, so pvsub_TabStop can run several times for one user action.
        pvsub_TabStop()
    End Sub

    '性別ラジオキー入力処理
    Private Sub pnlSeibetsu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optMan.KeyDown, optWoman.KeyDown
        pvs_pnlSeibetsu_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '生年月日キー入力処理
    Private Sub ucdBirthYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdBirthYmd.KeyDown
        pvsub_ucdBirthYmd_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '年齢キー入力処理
    Private Sub ucnNenrei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnNenrei.KeyDown
        pvsub_ucnNenrei_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '終了年月日キー入力処理
    Private Sub ucdEndYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdEndYmd.KeyDown
        pvsub_ucdEndYmd_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '終了時年齢キー入力処理
    Private Sub ucnEndNenrei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnEndNenrei.KeyDown
        pvsub_ucnEndNenrei_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '病名キー入力処理
    Private Sub uctByomei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctByomei.KeyDown
        pvsub_uctByomei_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '障害名キー入力処理
    Private Sub uctShogaimei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctShogaimei.KeyDown
        pvsub_uctShogaimei_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '設問ボタン（押されたボタンの設問へ）
    Private Sub cmdQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmdQ010.Click, cmdQ020.Click, cmdQ030.Click, cmdQ040.Click, cmdQ050.Click, cmdQ060.Click, cmdQ070.Click, cmdQ080.Click, _
                cmdQ090.Click, cmdQ100.Click, cmdQ110.Click, cmdQ120.Click, cmdQ130.Click, cmdQ140.Click, cmdQ150.Click
        ' The sender is passed on so the shared method can tell which of the fifteen question
        ' buttons was pressed.
        pvsub_cmdQ_KeyDown(sender, Keys.Enter, False)
    End Sub

    Private Sub cmdQ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles cmdQ010.KeyDown, cmdQ020.KeyDown, cmdQ030.KeyDown, cmdQ040.KeyDown, cmdQ050.KeyDown, cmdQ060.KeyDown, cmdQ070.KeyDown, cmdQ080.KeyDown, _
                cmdQ090.KeyDown, cmdQ100.KeyDown, cmdQ110.KeyDown, cmdQ120.KeyDown, cmdQ130.KeyDown, cmdQ140.KeyDown, cmdQ150.KeyDown
        pvsub_cmdQ_KeyDown(sender, e.KeyValue, e.Shift)
    End Sub

    '次問ボタン（どのキーもShiftなしのTabとして扱う）
    Private Sub cmdQNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdQNext.Click
        pvsub_cmdQNext_KeyDown(Keys.Tab, False)
    End Sub

    Private Sub cmdQNext_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdQNext.KeyDown
        ' The pressed key is ignored and Shift is dropped, so Shift+Tab on this button moves
        ' forward like Tab.
        pvsub_cmdQNext_KeyDown(Keys.Tab, False)
    End Sub

    'ＢＩへ移動ボタン（どのキーもShiftなしのEnterとして扱う）
    Private Sub cmdBiIdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBiIdo.Click
        pvsub_cmdBiIdo_KeyDown(Keys.Enter, False)
    End Sub

    Private Sub cmdBiIdo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdBiIdo.KeyDown
        ' As with cmdQNext, the actual key is ignored here.
        pvsub_cmdBiIdo_KeyDown(Keys.Enter, False)
    End Sub

    'ＳＤＬへ移動ボタン（どのキーもShiftなしのEnterとして扱う）
    Private Sub cmdSdlIdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSdlIdo.Click
        pvsub_cmdSdlIdo_KeyDown(Keys.Enter, False)
    End Sub

    Private Sub cmdSdlIdo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdSdlIdo.KeyDown
        ' As with cmdBiIdo, every key is handled as a plain Enter.
        pvsub_cmdSdlIdo_KeyDown(Keys.Enter, False)
    End Sub

    '設問の回答変更時処理：点数を表示し、小計（1～5）と合計を点数ラベルから計算し直す
    Private Sub optQ_CheckedChanged(ByVal psQnm As String, ByVal psPoint As String) Handles ucHyokaInputf021.puEvtCheckedChanged
        Dim viP1 As Integer
        Dim viP2 As Integer
        Dim viP3 As Integer
        Dim viP4 As Integer
        Dim viP5 As Integer

        ' The highlight and pvsQNext are updated first, so the changed question becomes the
        ' starting point for the next-question button before the points are redrawn.
        optQ_GetFocus(psQnm)
        ' The label name is built from the question code: "Q030" gives "lblQ030". A code with no
        ' matching label makes the indexer return Nothing, and setting Text then throws.
        tlpQPoint.Controls("lbl" & psQnm).Text = psPoint

        ' The fifteen questions fall into groups of 5, 3, 4, 2 and 1. For example, Q010 to Q050
        ' scored 1, 2, 3, 0 and unanswered give a first subtotal of 6.
        viP1 = pvfnc_QPoint(lblQ010) + pvfnc_QPoint(lblQ020) + pvfnc_QPoint(lblQ030) + pvfnc_QPoint(lblQ040) + pvfnc_QPoint(lblQ050)
        viP2 = pvfnc_QPoint(lblQ060) + pvfnc_QPoint(lblQ070) + pvfnc_QPoint(lblQ080)
        viP3 = pvfnc_QPoint(lblQ090) + pvfnc_QPoint(lblQ100) + pvfnc_QPoint(lblQ110) + pvfnc_QPoint(lblQ120)
        viP4 = pvfnc_QPoint(lblQ130) + pvfnc_QPoint(lblQ140)
        viP5 = pvfnc_QPoint(lblQ150)
        lblP1.Text = viP1.ToString
        lblP2.Text = viP2.ToString
        lblP3.Text = viP3.ToString
        lblP4.Text = viP4.ToString
        lblP5.Text = viP5.ToString
        ' The total is the sum of the five subtotals, which equals the sum of all fifteen point
        ' labels. Every subtotal is recomputed from the labels on each change, so no running state
        ' can drift.
        lblPG.Text = (viP1 + viP2 + viP3 + viP4 + viP5).ToString
    End Sub

    '点数ラベルの値（未回答は0）
    Private Function pvfnc_QPoint(ByVal poLabel As Label) As Integer
        ' IsNumeric also accepts text such as " 3" or "2.5". CInt then rounds to even, so "2.5"
        ' counts as 2, and a value beyond the Integer range throws.
        If IsNumeric(poLabel.Text) Then
            Return CInt(poLabel.Text)
        End If
        ' Unanswered or non-numeric labels add nothing to the totals. Blocking a save with
        ' unanswered questions is left to pvfnc_QChk.
        Return 0
    End Function

    '設問フォーカス時処理：その設問の点数ラベルを黄色にし、次問ボタンの起点にする（"Q000"は色を戻すだけ）
    Private Sub optQ_GetFocus(ByVal psQnm As String) Handles ucHyokaInputf021.puEvtGetFocus
        ' Every question label returns to the window colour before the new one is highlighted, so
        ' at most one stays yellow. As in pvfnc_QChk, a control name shorter than four characters
        ' makes Substring throw.
        For Each voCtl As Control In tlpQPoint.Controls
            If voCtl.Name.Substring(3, 1) = "Q" Then
                voCtl.BackColor = SystemColors.Window
            End If
        Next
        ' An empty code or "Q000" only clears the highlights and leaves pvsQNext unchanged.
        If psQnm <> "" AndAlso psQnm <> "Q000" Then
            tlpQPoint.Controls("lbl" & psQnm).BackColor = Color.Yellow
            ' "Q030" becomes "cmdQ030". pvsub_InitDisp takes Substring(3, 4) of this value to
            ' rebuild the panel name, so the prefix must stay exactly three characters.
            pvsQNext = "cmd" & psQnm
        End If
    End Sub

    '設問内のキー入力処理：Shift+Tabは障害名へ、Enterは病名へ
    Private Sub optQ_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean) Handles ucHyokaInputf021.puEvtKeyDown
        ' Masking with Keys.KeyCode strips modifier flags, so a value carrying Shift or Ctrl bits
        ' still compares equal to Keys.Tab. Shift is judged only by pbShift.
        piKeyValue = piKeyValue And Keys.KeyCode
        If piKeyValue = Keys.Tab AndAlso pbShift Then
            uctShogaimei.Focus()
            uctShogaimei.SelectAll()
        ElseIf piKeyValue = Keys.Enter Then
            uctByomei.Focus()
            uctByomei.SelectAll()
        End If
    End Sub
#End Region

    '起動開始
    Public Function pufnc_Start() As Boolean
        ' This always returns True and does no start-up work.
        Return True
    End Function

    '終了
    Public Sub pusub_End()

    End Sub
End Class
