' Prepares Windows Forms screens and classifies keystrokes for their input controls.
' pusub_FormInit removes the close command from the form's system menu and appends the entry
' assembly's version to the caption. It then clears tagged controls and turns tab stops off,
' walking nested containers recursively. Key classification depends on a naming convention: the
' first three letters of the active control's name pick a per-kind function, which maps Tab,
' Shift+Tab, Enter and Space to one of the PUI_ group codes. pusub_ToolBarSet keeps one toggle
' button pushed, chosen by its position.
Imports System.Reflection
Imports System.Runtime.InteropServices


''' <summary>
''' Keeps no instance state beyond constants; every member works only on the arguments passed in, so
''' one instance can serve any number of forms.
''' </summary>
Public Class ComInputHandler

    '   定数
    '----------------------------------------
    '   入力係の処理グループ
    Public Const PUI_INPDECISION As Integer = 0     'データが入力決定された場合の処理を行うグループ
    ''' <summary>
    ''' The PUI_ values are what pufnc_FctrlTreatGet and pufnc_UctrlTreatGet return, so callers
    ''' branch on these numbers rather than on raw keys.
    ''' </summary>
    Public Const PUI_INPBACKSKIP As Integer = 1     '前の入力項目へスキップする場合の処理を行うグループ
    Public Const PUI_INPSKIP As Integer = 2         '要素外へスキップする場合の処理を行うグループ
    Public Const PUI_INPTAB As Integer = 3          'タブキーが押された場合の処理を行い、スキップさせるグループ
    Public Const PUI_SPACE As Integer = 4           'スペースキーが押された場合の処理を行うグループ
    ''' <summary>
    ''' Returned for any key a mapping does not handle, and also for Shift+Enter on text-like
    ''' controls.
    ''' </summary>
    Public Const PUI_INPOTHER As Integer = -1       'その他
    '----------------------------------------

    '   閉じるボタン(X)のDisableで使用する定数
    '-------------------------------------------------------------------------------
    Private Const PVI_SC_CLOSE As Integer = &HF060   '閉じるボタンを表す定数
    ''' <summary>
    ''' MF_BYCOMMAND (zero) tells RemoveMenu to treat nPosition as the command identifier SC_CLOSE
    ''' rather than as a zero-based item position.
    ''' </summary>
    Private Const PVI_MF_BYCOMMAND As Integer = &H0  'アイテムを選択する
    '-------------------------------------------------------------------------------

    '   APIの定義
    '-------------------------------------------------------------------------------
    ' GetSystemMenuのAPIを宣言
    Private Declare Function GetSystemMenu Lib "USER32.DLL" (ByVal hWnd As IntPtr, _
                                                    ByVal bRevert As Integer) As IntPtr
    ' RemoveMenuのAPIを宣言
    Private Declare Function RemoveMenu Lib "USER32.DLL" (ByVal hMenu As IntPtr, _
                                                    ByVal nPosition As Integer, _
                                                    ByVal wFlags As Integer) As Integer
    '-------------------------------------------------------------------------------


    '   フォームの初期処理を行う
    Public Sub pusub_FormInit(ByVal poForm As System.Windows.Forms.Form)

        '   フォームが存在しない場合は処理を終了する
        If IsNothing(poForm) Then
            ' A Nothing form is silently ignored. Otherwise the steps run in this order: close
            ' removal, then the caption gains the version (for example "Main" becomes "Main  [ Ver
            ' 1.2.3]"), then child clearing, then tab stops. The form's own caption survives the
            ' clearing because pusub_FormClear only visits poForm.Controls, never the form itself.
            Exit Sub
        End If

        '   フォームを閉じるボタンを使用不可とする
        Call pvsub_FormCloseDisable(poForm)

        '   フォームにバージョンを付加する
        poForm.Text = poForm.Text & "  [" & pufnc_VerGet() & "]"

        '   フォームに設置されている各コントロールの値をクリアする
        Call pusub_FormClear(poForm, poForm.Name)

        '   フォームに設置されている各コントロールをTabStop=falseとする
        Call pusub_AllTabstop(poForm)

    End Sub

    '   閉じるボタン(X)を使用不可とする
    Private Sub pvsub_FormCloseDisable(ByVal poForm As System.Windows.Forms.Form)

        ' Reading poForm.Handle creates the window handle if it does not exist yet, so this can
        ' run before the form is shown. GetSystemMenu with bRevert 0 returns the menu copy that
        ' may be modified, and removing SC_CLOSE there also disables the caption's X button.
        Dim lnSystemMenuHandle As IntPtr    'システムメニューのポインタ

        '   フォームが存在しない場合は処理を終了する
        If IsNothing(poForm) Then
            Exit Sub
        End If

        '   システムメニューのハンドルを取得する
        lnSystemMenuHandle = GetSystemMenu(poForm.Handle, 0)

        '   閉じるボタンを除去する
        RemoveMenu(lnSystemMenuHandle, PVI_SC_CLOSE, PVI_MF_BYCOMMAND)

    End Sub

    '   フォームにバージョンを設定する
    Public Function pufnc_VerGet() As String

        Dim asm As Assembly
        Dim asmname As AssemblyName

        asm = Assembly.GetEntryAssembly()
        asmname = asm.GetName()

        pufnc_VerGet = " Ver " & asmname.Version.Major & "." & _
                       asmname.Version.Minor & "." & _
                       asmname.Version.Build

    End Function

    '   コントロールの中身をクリアする
    Public Sub pusub_FormClear(ByVal poControl As System.Windows.Forms.Control, _
                               ByVal psFormName As String)
        Dim loControl As New Control

        Dim loNud As New NumericUpDown
        Dim loOpt As New RadioButton
        Dim loChk As New CheckBox
        Dim loCbo As New ComboBox
        Dim loGdv As New DataGridView

        '   フォーム上に乗っているコントロールをクリアする
        '--------------------------------------------------------------
        For Each loControl In poControl.Controls
            '   入力項目をクリア
            If loControl.Tag = "CL" Then
                ' Only controls whose Tag is "CL" are reset, and the reset depends on the name
                ' prefix. For example, txtCode gets an empty Text, nudQty returns to its Minimum,
                ' and a prefix not listed is left untouched.
                Select Case Mid(loControl.Name, 1, 3)
                    Case "lbl"
                        loControl.Text = ""
                    Case "txt"
                        loControl.Text = ""
                    Case "uct"
                        loControl.Text = ""
                    Case "ucn"
                        ' ucn controls are reset to the text "0" rather than to an empty string.
                        loControl.Text = CStr(0)
                    Case "ucd"
                        loControl.Text = ""
                    Case "nud"
                        ' The name prefix must match the real type; a control named nud... that is
                        ' not a NumericUpDown makes CType throw InvalidCastException. The same
                        ' holds for opt, chk, cbo/ucc and dgv.
                        loNud = CType(loControl, System.Windows.Forms.NumericUpDown)
                        ' Minimum is used instead of zero because zero can lie outside the allowed
                        ' range, and setting Value outside Minimum..Maximum throws
                        ' ArgumentOutOfRangeException.
                        loNud.Value = loNud.Minimum
                    Case "opt"
                        loOpt = CType(loControl, System.Windows.Forms.RadioButton)
                        loOpt.Checked = False
                    Case "chk"
                        loChk = CType(loControl, System.Windows.Forms.CheckBox)
                        loChk.Checked = False
                    ' ucc controls are cast to ComboBox, so they must derive from it. The Text is
                    ' emptied first, then SelectedIndex -1 removes any selection.
                    Case "cbo", "ucc"
                        loControl.Text = ""
                        loCbo = CType(loControl, System.Windows.Forms.ComboBox)
                        loCbo.SelectedIndex = -1
                    Case "dgv"
                        loGdv = CType(loControl, System.Windows.Forms.DataGridView)
                        ' Removes every row but keeps the column definitions.
                        loGdv.Rows.Clear()
                    Case Else
                End Select
            End If

            '   コントロールの中にコントロールがある場合
            If loControl.HasChildren = True Then
                ' Recursion happens whether or not the container itself is tagged, so tagged
                ' controls inside untagged panels or group boxes are still cleared.
                Call pusub_FormClear(loControl, psFormName)
            End If
        Next

    End Sub

    '   全てのコントロールのTabStop属性をFalseにする
    Public Sub pusub_AllTabstop(ByVal poControl As System.Windows.Forms.Control)
        ' Every descendant loses its tab stop, tagged or not, so the Tab key no longer moves focus
        ' between these controls on its own.
        Dim loControl As New Control

        '   フォーム上に乗っている全てのコントロールのタブストップを解除
        '--------------------------------------------------------------
        For Each loControl In poControl.Controls
            '   全てのコントロールのタブストップを解除
            loControl.TabStop = False

            '   コントロールの中にコントロールがある場合
            If loControl.HasChildren = True Then
                Call pusub_AllTabstop(loControl)
            End If
        Next

    End Sub

    '   コントロールの入力内容に合わせたキー処理を返す
    Public Function pufnc_FctrlTreatGet(ByVal poForm As System.Windows.Forms.Form, _
                                     ByVal piKeyValue As Integer, _
                                     ByVal pbShift As Boolean) As Integer

        ' Masking with Keys.KeyCode strips modifier bits, so Shift+Tab arrives as plain Tab and
        ' Shift is carried only by pbShift. For example, Keys.Tab Or Keys.Shift (9 Or &H10000)
        ' masks to 9.
        piKeyValue = piKeyValue And Keys.KeyCode
        '   選択されているコントロールが複合コントロールでないかのチェック
        Select Case Mid(poForm.ActiveControl.Name, 1, 3)
            ' ActiveControl must not be Nothing when this runs. Names shorter than three
            ' characters and prefixes not listed here (lbl, cbo) fall through to the generic
            ' mapping.
            Case "txt", "uct", "ucn", "ucd", "nud", "ucc"
                pufnc_FctrlTreatGet = pvfnc_TxtTreatGet(piKeyValue, pbShift)
            Case "cmd"
                pufnc_FctrlTreatGet = pvfnc_CmdTreatGet(piKeyValue, pbShift)
            Case "opt"
                pufnc_FctrlTreatGet = pvfnc_OptTreatGet(piKeyValue, pbShift)
            Case "chk"
                pufnc_FctrlTreatGet = pvfnc_ChkTreatGet(piKeyValue, pbShift)
            Case "dgv"
                pufnc_FctrlTreatGet = pvfnc_GdvTreatGet(piKeyValue, pbShift)
            Case Else
                pufnc_FctrlTreatGet = pvfnc_OtherTreatGet(piKeyValue, pbShift)
        End Select

    End Function

    '   コントロールの入力内容に合わせたキー処理を返す(UserControl用)
    Public Function pufnc_UctrlTreatGet(ByVal poUserControl As System.Windows.Forms.UserControl, _
                                         ByVal piKeyValue As Integer, _
                                         ByVal pbShift As Boolean) As Integer

        piKeyValue = piKeyValue And Keys.KeyCode
        '   選択されているコントロールが複合コントロールでないかのチェック
        Select Case Mid(poUserControl.ActiveControl.Name, 1, 3)
            ' Same masking and prefix table as pufnc_FctrlTreatGet, but read from the
            ' UserControl's own ActiveControl; the two tables have to be changed together when a
            ' prefix is added.
            Case "txt", "uct", "ucn", "ucd", "nud", "ucc"
                pufnc_UctrlTreatGet = pvfnc_TxtTreatGet(piKeyValue, pbShift)
            Case "cmd"
                pufnc_UctrlTreatGet = pvfnc_CmdTreatGet(piKeyValue, pbShift)
            Case "opt"
                pufnc_UctrlTreatGet = pvfnc_OptTreatGet(piKeyValue, pbShift)
            Case "chk"
                pufnc_UctrlTreatGet = pvfnc_ChkTreatGet(piKeyValue, pbShift)
            Case "dgv"
                pufnc_UctrlTreatGet = pvfnc_GdvTreatGet(piKeyValue, pbShift)
            Case Else
                pufnc_UctrlTreatGet = pvfnc_OtherTreatGet(piKeyValue, pbShift)
        End Select

    End Function

    '   テキストボックスの処理区分を返す(単項目)
    Private Function pvfnc_TxtTreatGet(ByVal piKeyValue As Integer, _
                                                ByVal pbShift As Boolean) As Integer

        ' Text-like kinds map as follows: Tab gives 2, Shift+Tab gives 1, Enter gives 0, and
        ' anything else gives -1.
        Select Case piKeyValue
            Case Keys.Tab
                If pbShift = True Then
                    '   前の入力項目へスキップ
                    pvfnc_TxtTreatGet = ComInputHandler.PUI_INPBACKSKIP
                Else
                    '   要素外へスキップ
                    pvfnc_TxtTreatGet = ComInputHandler.PUI_INPSKIP
                End If
            Case Keys.Enter
                If pbShift = True Then
                    ' Shift+Enter counts as a decision only for command buttons, grids and other
                    ' controls, whose Enter case ignores pbShift; here it yields PUI_INPOTHER.
                    pvfnc_TxtTreatGet = ComInputHandler.PUI_INPOTHER
                Else
                    '   データが入力決定された場合の処理を行うグループへ
                    pvfnc_TxtTreatGet = ComInputHandler.PUI_INPDECISION
                End If
            Case Else
                pvfnc_TxtTreatGet = ComInputHandler.PUI_INPOTHER
        End Select

    End Function

    '   コマンドボタンの処理区分を返す
    Private Function pvfnc_CmdTreatGet(ByVal piKeyValue As Integer, _
                                                ByVal pbShift As Boolean) As Integer

        Select Case piKeyValue
            Case Keys.Tab
                If pbShift = True Then
                    '   前の入力項目へスキップ
                    pvfnc_CmdTreatGet = ComInputHandler.PUI_INPBACKSKIP
                Else
                    '   要素外へスキップ
                    pvfnc_CmdTreatGet = ComInputHandler.PUI_INPSKIP
                End If
            ' Enter is a decision whether or not Shift is held.
            Case Keys.Enter
                '   データが入力決定された場合の処理を行うグループへ
                pvfnc_CmdTreatGet = ComInputHandler.PUI_INPDECISION
            Case Else
                pvfnc_CmdTreatGet = ComInputHandler.PUI_INPOTHER
        End Select

    End Function

    '   オプションボタンの処理区分を返す
    Private Function pvfnc_OptTreatGet(ByVal piKeyValue As Integer, _
                                                ByVal pbShift As Boolean) As Integer

        ' Option buttons react only to Tab; Enter and Space both come back as PUI_INPOTHER.
        Select Case piKeyValue
            Case Keys.Tab
                If pbShift = True Then
                    '   前の入力項目へスキップ
                    pvfnc_OptTreatGet = ComInputHandler.PUI_INPBACKSKIP
                Else
                    '   要素外へスキップ
                    pvfnc_OptTreatGet = ComInputHandler.PUI_INPSKIP
                End If
            Case Else
                pvfnc_OptTreatGet = ComInputHandler.PUI_INPOTHER
        End Select

    End Function

    '   チェックボックスの処理区分を返す
    Private Function pvfnc_ChkTreatGet(ByVal piKeyValue As Integer, _
                                                ByVal pbShift As Boolean) As Integer

        ' Check boxes follow the same rule as option buttons: only Tab is classified, and Enter
        ' and Space give PUI_INPOTHER.
        Select Case piKeyValue
            Case Keys.Tab
                If pbShift = True Then
                    '   前の入力項目へスキップ
                    pvfnc_ChkTreatGet = ComInputHandler.PUI_INPBACKSKIP
                Else
                    '   要素外へスキップ
                    pvfnc_ChkTreatGet = ComInputHandler.PUI_INPSKIP
                End If
            Case Else
                pvfnc_ChkTreatGet = ComInputHandler.PUI_INPOTHER
        End Select

    End Function

    '   データグリッドビューの処理区分を返す
    Private Function pvfnc_GdvTreatGet(ByVal piKeyValue As Integer, _
                                                ByVal pbShift As Boolean) As Integer

        Select Case piKeyValue
            Case Keys.Tab
                If pbShift = True Then
                    '   前の入力項目へスキップ
                    pvfnc_GdvTreatGet = ComInputHandler.PUI_INPBACKSKIP
                Else
                    '   要素外へスキップ
                    pvfnc_GdvTreatGet = ComInputHandler.PUI_INPSKIP
                End If
            Case Keys.Enter
                '   データが入力決定された場合の処理を行うグループへ
                pvfnc_GdvTreatGet = ComInputHandler.PUI_INPDECISION
            ' The grid is the only kind for which Space yields PUI_SPACE.
            Case Keys.Space
                pvfnc_GdvTreatGet = ComInputHandler.PUI_SPACE
            Case Else
                pvfnc_GdvTreatGet = ComInputHandler.PUI_INPOTHER
        End Select

    End Function

    '   オブジェクトの処理区分を返す
    Private Function pvfnc_OtherTreatGet(ByVal piKeyValue As Integer, _
                                                ByVal pbShift As Boolean) As Integer

        ' Used for every prefix outside the table, with the same result as command buttons: Tab
        ' skips, and Enter decides regardless of Shift.
        Select Case piKeyValue
            Case Keys.Tab
                If pbShift = True Then
                    '   前の入力項目へスキップ
                    pvfnc_OtherTreatGet = ComInputHandler.PUI_INPBACKSKIP
                Else
                    '   要素外へスキップ
                    pvfnc_OtherTreatGet = ComInputHandler.PUI_INPSKIP
                End If
            Case Keys.Enter
                '   データが入力決定された場合の処理を行うグループへ
                pvfnc_OtherTreatGet = ComInputHandler.PUI_INPDECISION
            Case Else
                pvfnc_OtherTreatGet = ComInputHandler.PUI_INPOTHER
        End Select

    End Function

    '   ツールバーの表示設定を行う
    Public Sub pusub_ToolBarSet(ByVal piIndex As Integer, ByRef poToolBar As ToolBar)

        Dim lcnt As Integer
        Dim loToolBarBtn As ToolBarButton

        '   各ボタンのモードに応じた処理
        lcnt = -1
        ' lcnt starts at -1 and is incremented before the test, so it equals each button's
        ' zero-based index in Buttons, counting every style and not only toggles. For example,
        ' with [Push, Toggle, Separator, Toggle] and piIndex 3, the last button is pushed and
        ' index 1 is released. An index that points at a non-toggle button, or lies out of range,
        ' leaves all toggles released.
        For Each loToolBarBtn In poToolBar.Buttons
            lcnt = lcnt + 1
            If loToolBarBtn.Style = ToolBarButtonStyle.ToggleButton Then
                '   指定されたボタンの場合
                If lcnt = piIndex Then
                    loToolBarBtn.Pushed = True
                    '   指定されたボタン以外の場合
                Else
                    loToolBarBtn.Pushed = False
                End If
            End If
        Next

    End Sub

End Class
