' Defines a Windows Forms screen as designer-generated partial class state: its controls, a set of
' fixed codes and the values the screen keeps while it runs. The controls are WithEvents fields,
' so handler methods in the class can bind to them with Handles clauses. The integer and string
' constants name menu entries, processing modes, message levels and follow-on modes. The private
' fields are created per form instance and carry input values and mode flags between event
' handlers. The constructor builds the controls, and Dispose releases them.
#Region "Imports"


Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ComponentModel.Design.Serialization
Imports System.CodeDom
Imports System
Imports System.Diagnostics
Imports Microsoft.VisualBasic

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls; WithEvents means assigning
    ''' a new instance to a field moves any Handles-bound handlers to it.
    ''' </summary>
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StandardLabel1 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpHyojunG As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uctShogaimei As ShogaiHyoka.UserCtrl.RestrictedTextBox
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
    ''' <summary>
    ''' The Q buttons are not declared in numeric order, so field order says nothing about their
    ''' on-screen order.
    ''' </summary>
    Friend WithEvents cmdQ140 As System.Windows.Forms.Button
    Friend WithEvents cmdQ130 As System.Windows.Forms.Button
    Friend WithEvents cmdQ120 As System.Windows.Forms.Button
    Friend WithEvents cmdQ110 As System.Windows.Forms.Button
    Friend WithEvents cmdQ100 As System.Windows.Forms.Button
    Friend WithEvents cmdQ090 As System.Windows.Forms.Button
    Friend WithEvents cmdQ080 As System.Windows.Forms.Button
    Friend WithEvents cmdQ150 As System.Windows.Forms.Button
    Friend WithEvents tlpCmdQ As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblP5 As System.Windows.Forms.Label
    Friend WithEvents lblP4 As System.Windows.Forms.Label
    Friend WithEvents lblP3 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents StandardLabel5 As System.Windows.Forms.Label
    Friend WithEvents StandardHighLabel5 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents StandardLabel4 As System.Windows.Forms.Label
    Friend WithEvents StandardHighLabel4 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tlpHyojun3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents StandardLabel3 As System.Windows.Forms.Label
    Friend WithEvents StandardHighLabel3 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents ucHyokaInputf021 As ShogaiHyoka.HyokaInputf021
    Friend WithEvents lblShori As System.Windows.Forms.Label
    Friend WithEvents tbaMenuSel As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSp3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmdKanjaStart As System.Windows.Forms.Button
    Friend WithEvents cmdQNext As System.Windows.Forms.Button
    Friend WithEvents cmdSdlIdo As System.Windows.Forms.Button
    Friend WithEvents cmdBiIdo As System.Windows.Forms.Button
    Friend WithEvents lblFaiIdo As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblKanjaStart As System.Windows.Forms.Label

#Region "定数"
    ''コントロール操作用

    Const PVI_MENU_END As Integer = 0
    ''' <summary>
    ''' Menu indexes run consecutively from 0 to 9 and include the separators SP1 to SP3; inserting
    ''' an entry mid-list means renumbering every later constant to keep the values unique and
    ''' ordered.
    ''' </summary>
    Const PVI_MENU_SP1 As Integer = 1
    Const PVI_MENU_ADD As Integer = 2
    Const PVI_MENU_UPD As Integer = 3
    Const PVI_MENU_DEL As Integer = 4
    Const PVI_MENU_SP2 As Integer = 5
    Const PVI_MENU_SEL As Integer = 6
    Const PVI_MENU_SP3 As Integer = 7
    Const PVI_MENU_CLR As Integer = 8
    Const PVI_MENU_EXE As Integer = 9

    ''' <summary>
    ''' These are three-letter text codes for the same add, update, delete and select entries that
    ''' have integer constants above.
    ''' </summary>
    Const PVS_MENU_ADD As String = "ADD"
    Const PVS_MENU_UPD As String = "UPD"
    Const PVS_MENU_DEL As String = "DEL"
    Const PVS_MENU_SEL As String = "SEL"

    ''' <summary>
    ''' The message levels are numbered 1 to 4 and none uses 0, so a zero level matches no constant
    ''' here.
    ''' </summary>
    Const PVI_EERR As Integer = 1      ''エラーレベル（エラー）
    Const PVI_WERR As Integer = 2      ''エラーレベル（警告）
    Const PVI_IERR As Integer = 3      ''エラーレベル（情報）
    Const PVI_QUEST As Integer = 4      ''エラーレベル（確認）

    ''' <summary>
    ''' BI and SDL share the same trailing comment but are distinct values; their names match the
    ''' cmdBiIdo and cmdSdlIdo buttons.
    ''' </summary>
    Const PVS_BI As String = "BI"         ''次処理モード（SAN）
    Const PVS_SDL As String = "SDL"         ''次処理モード（SAN）



#End Region

#Region "変数"

    ''------------------------------------------------------------------------------------------------
    ''変数設定
    ''------------------------------------------------------------------------------------------------

    Private pvoComProc As New ComProcMdb                    ''処理用
    ''' <summary>
    ''' Field initializers run before the constructor body, so these helper objects already exist
    ''' when InitializeComponent runs, and each form instance gets its own set.
    ''' </summary>
    Private pvoComInp As New ComInputHandler                ''入力制御用
    Private _exceptionEditor As New ExceptionFormatter      ''Excel出力用
    Private _database As New MdbAccess                      ''Mdb固有処理　（2010/04/08 ADD
    ''' <summary>
    ''' As a Byte with no initializer, the switch starts at 0 until code sets it.
    ''' </summary>
    Private pvyFirstSw As Byte                              ''初期処理完了スイッチ

    Private pvbEnterKey As Boolean = False                  ''ENTERキー押下
    Private pvsShoriMode As String = ""                     ''処理モード
    ''' <summary>
    ''' With no initializer, the Date field starts at Date.MinValue and pvsKanjaId starts as
    ''' Nothing, unlike pvsShoriMode and pvsJiShori, which start as empty strings.
    ''' </summary>
    Private pvoChosaYmd As Date                             ''画面項目_調査年月日
    Private pviChosaNen As Integer                          ''画面項目_調査時年齢
    Private pvsKanjaId As String                            ''画面項目_患者ID
    Private pviEdaNo As Integer                             ''画面項目_枝番号
    Private pvsJiShori As String = ""                       ''自動処理モード
    ''' <summary>
    ''' The starting value is the name of the cmdQ010 field, so renaming the Q buttons would also
    ''' mean changing this string and anything that compares against it.
    ''' </summary>
    Private pvsQNext As String = "cmdQ010"                  ''次のQコマンドボタン
#End Region

    ''' <summary>
    ''' InitializeComponent must run here, before the form is shown, or the WithEvents control
    ''' fields stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is True only for an explicit Dispose call; components may be Nothing when
            ' the designer needed no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes sure the base form is disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
