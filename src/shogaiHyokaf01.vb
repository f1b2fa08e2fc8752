''' <summary>
''' Runs a menu form with six buttons: one opens the KanjaHoshuf01 dialog, three start the BI, FAI
''' and SDL input dialogs, one opens the HyokaOutputf01 list, and the last closes the menu. Each
''' button's Click and KeyDown go to one handler per button. That handler asks
''' pvoComInp.pufnc_FctrlTreatGet to classify the key: 0 runs the button, while 2 and 1 move focus
''' forward or back around a fixed ring of buttons. The three input dialogs share six fields, which
''' are copied into each dialog before ShowDialog and read back after it. A dialog can therefore
''' hand the same date, year, ID and branch number on to another dialog by naming it in pJiShori.
''' pufnc_Start checks for the database file and reads settings, and each child form is driven
''' through the same sequence: Start, ShowDialog, End, Close and Dispose.
''' </summary>
Public Class shogaiHyokaf01
    ''' <summary>
    ''' Values pvsJiShori can hold when an input dialog returns; each names the dialog that the loop
    ''' in the BI, FAI and SDL handlers opens next, and an empty string ends that loop.
    ''' </summary>
    Const PVS_BI As String = "BI"
    Const PVS_FAI As String = "FAI"
    Const PVS_SDL As String = "SDL"
    Const PVI_MENU_END As Integer = 0
    Const PVI_MENU_EXE As Integer = 2
    Const PVI_MENU_STP As Integer = 4

    ''' <summary>
    ''' Shared helper that initialises the form's controls on load and classifies every key press;
    ''' the button handlers branch on its result (0, 1 or 2) and ignore any other value.
    ''' </summary>
    Dim pvoComInp As New ComInputHandler
    ''' <summary>
    ''' Holds 0 from Load until the first Activated event, then 1.
    ''' </summary>
    Dim pvyFirstSw As Byte
    ''' <summary>
    ''' pvsShoriMode through pviEdaNo are written into each input dialog before it opens and read
    ''' back after it closes; they are reset at the start of every BI, FAI or SDL run and on every
    ''' key in the list button handler.
    ''' </summary>
    Dim pvsShoriMode As String = ""
    ''' <summary>
    ''' Reset to Now, the current date and time, whenever the shared state is cleared.
    ''' </summary>
    Dim pvoChosaYmd As Date
    Dim pviChosaNen As Integer
    Dim pvsKanjaId As String
    Dim pviEdaNo As Integer
    ''' <summary>
    ''' Name of the next input dialog to open (one of the PVS_ constants), or empty once the chain
    ''' of dialogs is finished.
    ''' </summary>
    Dim pvsJiShori As String = ""

    Private Sub shogaiHyokaf01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pvsub_Load()
    End Sub
    Private Sub shogaiHyokaf01_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        pvsub_Activated()
    End Sub
    Private Sub shogaiHyokaf01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        pvsub_Shown()
    End Sub
    Private Sub cmdKanjaHoshu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKanjaHoshu.Click
        ' A click is routed through the key path as an Enter press with no Shift, so mouse and
        ' keyboard reach the same handler.
        pvsub_cmdKanjaHoshu_KeyDown(Keys.Enter, False)
    End Sub
    Private Sub cmdKanjaHoshu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaHoshu.KeyDown
        pvsub_cmdKanjaHoshu_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdKanjaHoshu_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaHoshu.PreviewKeyDown
        ' A button would otherwise leave the arrow keys to the form for focus navigation; marking
        ' them as input keys lets them reach the KeyDown handler, where they are classified like
        ' any other key.
        pvsub_ButtonKeyStop(sender, e)
    End Sub
    Private Sub cmdShogaiHyokaBi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShogaiHyokaBi.Click
        pvsub_cmdShogaiHyokaBi_KeyDown(Keys.Enter, False)
    End Sub
    Private Sub cmdShokaiHyokaBi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdShogaiHyokaBi.KeyDown
        pvsub_cmdShogaiHyokaBi_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdShogaiHyokaBi_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdShogaiHyokaBi.PreviewKeyDown
        pvsub_ButtonKeyStop(sender, e)
    End Sub
    Private Sub cmdShogaiHyokaFai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShogaiHyokaFai.Click
        pvsub_cmdShogaiHyokaFai_KeyDown(Keys.Enter, False)
    End Sub
    Private Sub cmdShokaiHyokaFai_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdShogaiHyokaFai.KeyDown
        pvsub_cmdShogaiHyokaFai_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdShogaiHyokaFai_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdShogaiHyokaFai.PreviewKeyDown
        pvsub_ButtonKeyStop(sender, e)
    End Sub
    Private Sub cmdShogaiHyokaSdl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShogaiHyokaSdl.Click
        pvsub_cmdShogaiHyokaSdl_KeyDown(Keys.Enter, False)
    End Sub
    Private Sub cmdShokaiHyokaSdl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdShogaiHyokaSdl.KeyDown
        pvsub_cmdShogaiHyokaSdl_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdShogaiHyokaSdl_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdShogaiHyokaSdl.PreviewKeyDown
        pvsub_ButtonKeyStop(sender, e)
    End Sub
    Private Sub cmdKanjaIchiran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKanjaIchiran.Click
        pvsub_cmdKanjaIchiran_KeyDown(Keys.Enter, False)
    End Sub
    Private Sub cmdKanjaIchiran_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaIchiran.KeyDown
        pvsub_cmdKanjaIchiran_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdKanjaIchiran_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaIchiran.PreviewKeyDown
        pvsub_ButtonKeyStop(sender, e)
    End Sub
    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        pvsub_cmdEnd_KeyDown(Keys.Enter, False)
    End Sub
    Private Sub cmdEnd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdEnd.KeyDown
        pvsub_cmdEnd_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdEnd_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdEnd.PreviewKeyDown
        pvsub_ButtonKeyStop(sender, e)
    End Sub
    '**********************************************************************************
    '処理概要：初期処理
    '戻り値　：True   - 正常
    '　　　　・False  - 異常終了
    '**********************************************************************************
    Public Function pufnc_Start() As Boolean
        '---------- DBの存在チェック ----------
        If Dir("..\Mdb\Data.Mdb") = "" Then
            ' Dir returns an empty string when no file matches. The path is relative to the
            ' current working directory, so the check depends on the folder the program is started
            ' from.
            MsgBox("データベースファイルがありません", MsgBoxStyle.Critical, "エラーメッセージ")
            Return False
        End If

        '---------- 読込み処理 ----------
        If ShougaiHyokab01.pufnc_GetIniInfo() = False Then
            ' Settings are read only after the database file is found; a False from the reader is
            ' passed straight back without a message here.
            Return False
        End If

        ' True only when both the file check and the settings read succeeded.
        Return True

    End Function
    '**********************************************************************************
    '処理概要：終了処理
    '**********************************************************************************
    Public Sub pusub_End()


    End Sub
    '**********************************************************************************
    '処理概要：ロード処理
    '**********************************************************************************
    Private Sub pvsub_Load()

        '---------- 初期処理 ----------
        pvyFirstSw = 0

        '---------- コンボボックス、リストボックス初期処理 ----------
        pvoComInp.pusub_FormInit(Me)

        ' Restores the normal cursor once pusub_FormInit has set up the controls.
        Cursor.Current = Cursors.Default
    End Sub
    '**********************************************************************************
    '処理概要：アクティベート処理
    '**********************************************************************************
    Private Sub pvsub_Activated()

        ' Only the first activation after Load changes the flag; neither branch does any other
        ' work, so later activations have no visible effect.
        If (pvyFirstSw = 0) Then

            pvyFirstSw = 1

            Exit Sub
        End If

    End Sub
    '**********************************************************************************
    '処理概要：シェイプ処理
    '**********************************************************************************
    Private Sub pvsub_Shown()

        ' TabStop is switched on for all six buttons and focus is set in Shown rather than Load,
        ' because Focus has no effect on a control that is not yet visible.
        cmdKanjaHoshu.TabStop = True
        cmdShogaiHyokaBi.TabStop = True
        cmdShogaiHyokaFai.TabStop = True
        cmdShogaiHyokaSdl.TabStop = True
        cmdKanjaIchiran.TabStop = True
        cmdEnd.TabStop = True

        ' The ring of buttons starts at cmdKanjaHoshu.
        cmdKanjaHoshu.Focus()

    End Sub
    '**********************************************************************************
    '処理概要：患者ID登録ボタン押下時処理
    '**********************************************************************************
    Private Sub pvsub_cmdKanjaHoshu_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '----------Formオブジェクト作成 ----------
        Dim poKanjaHoshuf01 As New KanjaHoshuf01

        ' Code 0 opens the KanjaHoshuf01 dialog modally. Code 2 moves focus to the next button and
        ' code 1 to the previous one, following the ring KanjaHoshu, BI, FAI, SDL, KanjaIchiran,
        ' End and back to KanjaHoshu.
        With pvoComInp
            '---------- キーイベントをFUNCTIONキー情報に変換 ----------
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    '---------- 初期処理 ----------
                    If poKanjaHoshuf01.pufnc_Start() = False Then
                        ' If the dialog's own start check fails, it is closed without being shown
                        ' and the handler ends.
                        poKanjaHoshuf01.Close()
                        Exit Sub
                    End If

                    poKanjaHoshuf01.ShowDialog()

                    '---------- 終了処理 ----------
                    poKanjaHoshuf01.pusub_End()
                    poKanjaHoshuf01.Close()
                    ' A form shown with ShowDialog is not disposed when it closes, so Dispose is
                    ' called here after its end routine and Close.
                    poKanjaHoshuf01.Dispose()

                Case 2
                    cmdShogaiHyokaBi.Focus()

                Case 1
                    ' Code 1 on the first button wraps focus round to the last one.
                    cmdEnd.Focus()

                Case Else
                    '---------- Ｎｏｔｈｉｎｇ ----------
            End Select
        End With
    End Sub
    '**********************************************************************************
    '処理概要：障害評価(BI)ボタン押下時処理
    '**********************************************************************************
    Private Sub pvsub_cmdShogaiHyokaBi_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With pvoComInp
            '---------- キーイベントをFUNCTIONキー情報に変換 ----------
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    ' Each run starts from cleared state with the current date, so nothing from an
                    ' earlier run carries into a new one.
                    pvsJiShori = ""
                    pvsShoriMode = ""
                    pvoChosaYmd = Now()
                    pviChosaNen = 0
                    pvsKanjaId = ""
                    pviEdaNo = 0

                    ' One input dialog runs per pass: the dialog named by pvsJiShori, or the BI
                    ' dialog when pvsJiShori is empty, "BI" or any unrecognised value. For
                    ' example, if the BI dialog returns pJiShori = "SDL", the next pass opens the
                    ' SDL dialog with the same date, year, ID and branch number; if that dialog
                    ' returns "", the loop stops.
                    Do
                        Select Case pvsJiShori
                            Case PVS_FAI
                                pvsub_Fai()
                            Case PVS_SDL
                                pvsub_Sdl()
                            Case Else
                                pvsub_Bi()
                        End Select
                    Loop Until (pvsJiShori = "")

                Case 2
                    cmdShogaiHyokaFai.Focus()

                Case 1
                    cmdKanjaHoshu.Focus()

                Case Else
                    '---------- Ｎｏｔｈｉｎｇ ----------
            End Select
        End With

    End Sub
    '**********************************************************************************
    '処理概要：障害評価(FAI)ボタン押下時処理
    '**********************************************************************************
    Private Sub pvsub_cmdShogaiHyokaFai_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '----------Formオブジェクト作成 ----------
        Dim poHyokaInputf02 As New HyokaInputf02

        With pvoComInp
            '---------- キーイベントをFUNCTIONキー情報に変換 ----------
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    ' This is the same chain as the BI handler, except that FAI is the default
                    ' dialog.
                    pvsJiShori = ""
                    pvsShoriMode = ""
                    pvoChosaYmd = Now()
                    pviChosaNen = 0
                    pvsKanjaId = ""
                    pviEdaNo = 0

                    ' An empty, "FAI" or unrecognised pvsJiShori falls to Case Else and opens the
                    ' FAI dialog again. Only an empty value returned from a dialog ends the loop.
                    Do
                        Select Case pvsJiShori
                            Case PVS_BI
                                pvsub_Bi()
                            Case PVS_SDL
                                pvsub_Sdl()
                            Case Else
                                pvsub_Fai()
                        End Select
                    Loop Until (pvsJiShori = "")

                Case 2
                    cmdShogaiHyokaSdl.Focus()

                Case 1
                    cmdShogaiHyokaBi.Focus()

                Case Else
                    '---------- Ｎｏｔｈｉｎｇ ----------
            End Select
        End With
    End Sub
    '**********************************************************************************
    '処理概要：障害評価(SDL)ボタン押下時処理
    '**********************************************************************************
    Private Sub pvsub_cmdShogaiHyokaSdl_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '----------Formオブジェクト作成 ----------
        Dim poHyokaInputf03 As New HyokaInputf03

        With pvoComInp
            '---------- キーイベントをFUNCTIONキー情報に変換 ----------
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    ' This is the same chain again, with SDL as the default dialog.
                    pvsJiShori = ""
                    pvsShoriMode = ""
                    pvoChosaYmd = Now()
                    pviChosaNen = 0
                    pvsKanjaId = ""
                    pviEdaNo = 0

                    Do
                        Select Case pvsJiShori
                            Case PVS_BI
                                pvsub_Bi()
                            Case PVS_FAI
                                pvsub_Fai()
                            Case Else
                                pvsub_Sdl()
                        End Select
                    Loop Until (pvsJiShori = "")
                Case 2
                    ' Code 2 on the SDL button moves focus to the list button, continuing the
                    ' ring.
                    cmdKanjaIchiran.Focus()

                Case 1
                    cmdShogaiHyokaFai.Focus()

                Case Else
                    '---------- Ｎｏｔｈｉｎｇ ----------
            End Select
        End With
    End Sub
    '**********************************************************************************
    '処理概要：患者一覧ボタン押下時処理
    '**********************************************************************************
    Private Sub pvsub_cmdKanjaIchiran_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '----------Formオブジェクト作成 ----------
        Dim poHyokaOutputf01 As New HyokaOutputf01

        ' Unlike the other handlers, this one clears the shared state before the key is
        ' classified, so even an arrow key that only moves focus resets it.
        pvsJiShori = ""
        pvsShoriMode = ""
        pvoChosaYmd = Now()
        pviChosaNen = 0
        pvsKanjaId = ""
        pviEdaNo = 0

        With pvoComInp
            '---------- キーイベントをFUNCTIONキー情報に変換 ----------
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

                Case 0

                    '---------- 初期処理 ----------
                    If poHyokaOutputf01.pufnc_Start() = False Then
                        ' A failed start closes the list dialog without showing it.
                        poHyokaOutputf01.Close()
                        Exit Sub
                    End If

                    '---------- 対象患者一覧画面表示 ----------
                    poHyokaOutputf01.ShowDialog()

                    '---------- 終了処理 ----------
                    poHyokaOutputf01.pusub_End()
                    poHyokaOutputf01.Close()
                    poHyokaOutputf01.Dispose()

                Case 2
                    ' Code 2 on the list button moves focus to End, the last button in the ring.
                    cmdEnd.Focus()

                Case 1
                    cmdShogaiHyokaSdl.Focus()

                Case Else
                    '---------- Ｎｏｔｈｉｎｇ ----------
            End Select

        End With
    End Sub

    '**********************************************************************************
    '処理概要：終了ボタン押下時処理
    '**********************************************************************************
    Private Sub pvsub_cmdEnd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With pvoComInp
            '---------- キーイベントをFUNCTIONキー情報に変換 ----------
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0
                    ' Code 0 on this button closes the menu form itself.
                    Close()
                Case 2
                    ' Code 2 on the last button wraps focus to the first one.
                    cmdKanjaHoshu.Focus()

                Case 1
                    cmdKanjaIchiran.Focus()

                Case Else
                    '---------- Ｎｏｔｈｉｎｇ ----------
            End Select
        End With
    End Sub
    '**********************************************************************************
    '処理概要：ボタンのキー操作を抑止する
    '引数　　：poSender　 - (INP)イベント発生オブジェクト
    '　　　　：poE　      - (INP)キーイベント
    '**********************************************************************************
    Private Sub pvsub_ButtonKeyStop(ByVal poSender As Object, ByVal poE As System.Windows.Forms.PreviewKeyDownEventArgs)

        ' Keys other than the four arrows keep their default handling, so Tab and similar keys
        ' still move focus through the form.
        Select Case poE.KeyCode
            Case Keys.Down, Keys.Left, Keys.Right, Keys.Up
                poE.IsInputKey = True
        End Select
    End Sub
    '**********************************************************************************
    '処理概要：ＢＩ処理
    '**********************************************************************************
    Private Sub pvsub_Bi()
        '----------Formオブジェクト作成 ----------
        Dim poHyokaInputf01 As New HyokaInputf01

        With poHyokaInputf01
            '---------- 初期処理 ----------
            If .pufnc_Start() = False Then
                ' Clearing pvsJiShori on a failed start is what stops the caller's loop; if
                ' pvsJiShori already held "BI", the loop would otherwise retry the same dialog
                ' forever.
                pvsJiShori = ""
                .Close()
                Exit Sub
            End If

            ' The dialog receives the whole shared state, including pJiShori, before it is shown,
            ' and may change any of it.
            .pJiShori = pvsJiShori
            .pShoriMode = pvsShoriMode
            .pChosaYmd = pvoChosaYmd
            .pChosaNen = pviChosaNen
            .pKanjaId = pvsKanjaId
            .pEdaNo = pviEdaNo

            .ShowDialog()


            ' Reading the values back after ShowDialog is how the next pass of the loop gets them;
            ' pJiShori in particular decides which dialog opens next, if any.
            pvsJiShori = .pJiShori
            pvsShoriMode = .pShoriMode
            pvoChosaYmd = .pChosaYmd
            pviChosaNen = .pChosaNen
            pvsKanjaId = .pKanjaId
            pviEdaNo = .pEdaNo

            '---------- 終了処理 ----------
            .pusub_End()
            ' The end routine, Close and Dispose run in this order only after every value has been
            ' read back, so the properties are still readable while they are copied.
            .Close()
            .Dispose()

        End With
    End Sub
    '**********************************************************************************
    '処理概要：ＦＡＩ処理
    '**********************************************************************************
    Private Sub pvsub_Fai()
        '----------Formオブジェクト作成 ----------
        Dim poHyokaInputf02 As New HyokaInputf02

        With poHyokaInputf02
            '---------- 初期処理 ----------
            If .pufnc_Start() = False Then
                ' As in pvsub_Bi, an empty pvsJiShori after a failed start ends the caller's loop
                ' instead of reopening the FAI dialog.
                pvsJiShori = ""
                .Close()
                Exit Sub
            End If

            ' The FAI dialog receives the same six values as the BI dialog, so a chain can move
            ' between the two without losing the date, year, ID or branch number.
            .pJiShori = pvsJiShori
            .pShoriMode = pvsShoriMode
            .pChosaYmd = pvoChosaYmd
            .pChosaNen = pviChosaNen
            .pKanjaId = pvsKanjaId
            .pEdaNo = pviEdaNo

            .ShowDialog()

            '---------- 終了処理 ----------
            pvsJiShori = .pJiShori
            ' The copy back mirrors the copy in, so the whole state returns to the fields before
            ' the next loop pass.
            pvsShoriMode = .pShoriMode
            pvoChosaYmd = .pChosaYmd
            pviChosaNen = .pChosaNen
            pvsKanjaId = .pKanjaId
            pviEdaNo = .pEdaNo

            .pusub_End()
            .Close()
            .Dispose()

        End With
    End Sub
    '**********************************************************************************
    '処理概要：SDL処理
    '**********************************************************************************
    Private Sub pvsub_Sdl()
        '----------Formオブジェクト作成 ----------
        Dim poHyokaInputf03 As New HyokaInputf03

        With poHyokaInputf03
            '---------- 初期処理 ----------
            If .pufnc_Start() = False Then
                ' As in pvsub_Bi, an empty pvsJiShori after a failed start ends the caller's loop
                ' instead of reopening the SDL dialog.
                pvsJiShori = ""
                .Close()
                Exit Sub
            End If

            ' The SDL dialog takes part in the same hand-off, receiving whatever the previous
            ' dialog in the chain left in the shared fields.
            .pJiShori = pvsJiShori
            .pShoriMode = pvsShoriMode
            .pChosaYmd = pvoChosaYmd
            .pChosaNen = pviChosaNen
            .pKanjaId = pvsKanjaId
            .pEdaNo = pviEdaNo

            .ShowDialog()

            ' The values returned here, including pJiShori, are what the next loop pass sees; an
            ' empty pJiShori ends the chain once control returns to the loop.
            pvsJiShori = .pJiShori
            pvsShoriMode = .pShoriMode
            pvoChosaYmd = .pChosaYmd
            pviChosaNen = .pChosaNen
            pvsKanjaId = .pKanjaId
            pviEdaNo = .pEdaNo

            '---------- 終了処理 ----------
            .pusub_End()
            .Close()
            .Dispose()

        End With
    End Sub

End Class
