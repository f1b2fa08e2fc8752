' Designer-side partial declaration of a Windows Forms form, holding its constants, enums, helper
' objects, startup state fields and control fields. Integer constants number the toolbar slots,
' spacers included, and three-letter string codes name processing modes. A byte switch and string
' fields hold per-session state. Four helper objects are created with the form. Dispose releases
' the designer components container before the base form's cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HyokaInputf03
    Inherits System.Windows.Forms.Form

    '終了モードのメニューバーの定数
    Private Const PVI_MENU_END As Int32 = 0         '終了
    ''' <summary>
    ''' The values run consecutively from 0 to 9 with spacer slots at 1, 5 and 7 counted in, so
    ''' adding or removing a slot means renumbering every later constant.
    ''' </summary>
    Private Const PVI_MENU_SP1 As Int32 = 1         'スペース１
    Private Const PVI_MENU_ADD As Int32 = 2         '追加
    Private Const PVI_MENU_UPD As Int32 = 3         '更新
    Private Const PVI_MENU_DEL As Int32 = 4         '削除
    Private Const PVI_MENU_SP2 As Int32 = 5         'スペース２
    Private Const PVI_MENU_SEL As Int32 = 6         '参照
    Private Const PVI_MENU_SP3 As Int32 = 7         'スペース３
    Private Const PVI_MENU_CLR As Int32 = 8         '画面クリア
    Private Const PVI_MENU_EXE As Int32 = 9          '実行

    ''' <summary>
    ''' pvsShoriMode starts as an empty string, so any comparison against these codes matches none
    ''' of them until a mode is assigned.
    ''' </summary>
    Private Const PVS_MENU_ADD As String = "ADD"    '追加処理
    Private Const PVS_MENU_UPD As String = "UPD"    '更新処理
    Private Const PVS_MENU_DEL As String = "DEL"    '削除処理
    Private Const PVS_MENU_SEL As String = "SEL"    '参照処理

    ''' <summary>
    ''' Severity levels start at 1; no constant here uses 0.
    ''' </summary>
    Private Const PVI_EERR As Int32 = 1             'エラーメッセージ　重大なエラー
    Private Const PVI_WERR As Int32 = 2             'エラーメッセージ　軽度のエラー
    Private Const PVI_IERR As Int32 = 3             'エラーメッセージ　インフォメーション
    Private Const PVI_QUEST As Int32 = 4            'エラーメッセージ　問い合わせ

    Private Const PVS_BI As String = "BI"
    Private Const PVS_FAI As String = "FAI"
    Private Const SelectDataKind As String = "SDL"  '一覧

    'ファンクションキーの処理内容
    Private Enum eufncFctrlTreat
        ''' <summary>
        ''' Shift+Tab, Enter and Tab map to 0, 1 and 2.
        ''' </summary>
        eufncFctrlShiftTab = 0
        eufncFctrlEnter = 1
        eufncFctrlTab = 2
    End Enum

    '入力制御グループ
    Private Enum eInputCtrlGrp
        ''' <summary>
        ''' Group numbers are spaced by ten, leaving room for further groups between them.
        ''' </summary>
        eCtrlInput = 10
        eCtrlDetlInput = 20
    End Enum

    '使用可否制御グループ
    Private Enum eEnaCtrlGrp
        ''' <summary>
        ''' Related entries share a tens digit, e.g. 20 to 22 and 30 to 31, so the tens place marks
        ''' the group and the units place marks the item within it.
        ''' </summary>
        eEnaCtrl_tlbButton = 10
        eEnaCtrl_KensuCtrl = 20
        eEnaCtrl_kenKey = 21
        eEnaCtrl_kenKeytilityp = 22
        eEnaCtrl_Kaihen = 30
        eEnaCtrl_Hihen_useDetl = 31
        eEnaCtrl_HihenData = 40
    End Enum

    ''' <summary>
    ''' Field initializers run before the body of New, so all four helpers exist before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Private pvoComProc As New ComProcMdb            'MDB処理共通クラス
    Private _comInput As New ComInputHandler        '入力系共通処理クラス
    Private _comExecutor As New ExceptionFormatter
    Private _comDatabase As New MdbAccess           'MDB共通処理クラス

    ''' <summary>
    ''' A Byte defaults to 0, so a new form starts in the unprocessed state without any explicit
    ''' assignment.
    ''' </summary>
    Private pvyFirstSw As Byte                      '表示時処理スイッチ　０：未処理　９：処理済
    Private pvbEnterKey As Boolean = False          'エンターキー押下判定
    Private pvsShoriMode As String = ""             '処理区分

    ''' <summary>
    ''' These fields have no initializer: the Date holds its minimum value, the Integers hold 0 and
    ''' the String holds Nothing rather than an empty string until they are assigned.
    ''' </summary>
    Private pvoChosaYmd As Date                     '起動時の調査時点　年月日 
    Private pviChosaNen As Integer                  '起動時の調査時点　年度
    Private pvsKanjaId As String                    '起動時の利用者ＩＤ
    Private pviEdaNo As Integer                    '起動時の枝番

    '自動処理関連
    Private pvsJiShori As String = ""               '自動処理スイッチ
    ''' <summary>
    ''' The next control is kept as a name, not a reference, and its default matches the cmdQ010
    ''' button declared below.
    ''' </summary>
    Private pvsQNext As String = "cmdQ010"          '次コントロール名　(デフォルト初期化)

    ''' <summary>
    ''' Calling InitializeComponent here is required; without it none of the WithEvents control
    ''' fields would be created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' components can be Nothing when the designer added no components. It is only disposed
            ' on an explicit Dispose call, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to each control; reassigning a field moves its
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents uctByomei As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ucnEdaNo As ShogaiHyoka.UserCtrl.NumericTextBox
    Friend WithEvents cmdQ010 As System.Windows.Forms.Button
    Friend WithEvents cmdQ020 As System.Windows.Forms.Button
    Friend WithEvents cmdQ030 As System.Windows.Forms.Button
    Friend WithEvents cmdQ040 As System.Windows.Forms.Button
    Friend WithEvents cmdQ050 As System.Windows.Forms.Button
    Friend WithEvents cmdQ060 As System.Windows.Forms.Button
    Friend WithEvents cmdQ070 As System.Windows.Forms.Button
    Friend WithEvents cmdQ110 As System.Windows.Forms.Button
    Friend WithEvents cmdQ100 As System.Windows.Forms.Button
    Friend WithEvents cmdQ090 As System.Windows.Forms.Button
    Friend WithEvents cmdQ080 As System.Windows.Forms.Button
    Friend WithEvents tlpCmdQ As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblP5 As System.Windows.Forms.Label
    Friend WithEvents lblP4 As System.Windows.Forms.Label
    Friend WithEvents lblP3 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents StandardValue5Label As System.Windows.Forms.Label
    Friend WithEvents StandardHighValue5Label As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents StandardValue4Label As System.Windows.Forms.Label
    Friend WithEvents StandardHighValue4Label As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents StandardValue3Label As System.Windows.Forms.Label
    Friend WithEvents StandardHighValue3Label As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' An instance of a separate user control type is nested in this form and is reached through
    ''' this field.
    ''' </summary>
    Friend WithEvents ucHyokaInputf031 As ShogaiHyoka.HyokaInputf031
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblShori As System.Windows.Forms.Label
    Friend WithEvents tbaMenuSp3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSel As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmdKanjaStart As System.Windows.Forms.Button
    Friend WithEvents cmdQNext As System.Windows.Forms.Button
    Friend WithEvents cmdFaiIdo As System.Windows.Forms.Button
    Friend WithEvents cmdBiIdo As System.Windows.Forms.Button
    Friend WithEvents lblFaiIdo As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblKanjaStart As System.Windows.Forms.Label
End Class
