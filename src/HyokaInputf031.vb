' A Windows Forms user control for evaluation input that holds eleven radio buttons and declares
' three public events, for checked changes, key presses and focus entry, which a hosting form can
' subscribe to. The constructor runs InitializeComponent before any control is used, and Dispose
' releases the components container before disposing the base control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HyokaInputf031
    Inherits System.Windows.Forms.UserControl

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so methods can attach to these buttons through Handles clauses; each
    ''' field stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents optQ010_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ020_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ030_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ040_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ050_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ060_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ070_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ080_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ090_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ100_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ110_4 As System.Windows.Forms.RadioButton

#Region "ローカル変数定義"

    ' =======================================
    ' 共通部品作成用クラス
    Private _comInput As ComInputHandler = New ComInputHandler()

#End Region

#Region "●評価入力のイベント定義"

    ' =======================================
    ' チェックボックスイベントハンドラ（値チェック済）
    Public Event puEvtCheckedChanged As puEvtCheckedChangedEventHandler

    ' =======================================
    ' キーダウンイベントハンドラ（値チェック済）
    Public Event puEvtKeyDown As puEvtKeyDownEventHandler

    ' =======================================
    ' ラジオボタンイベントフォーカスイン
    Public Event puEvtGetFocus As puEvtGetFocusEventHandler

#End Region

#Region "コンストラクタ"

    Public Sub New()
        ' =======================================
        ' コンポーネントの初期化
        InitializeComponent()

    End Sub

#End Region

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose call, not the finalizer path,
            ' and is skipped when components is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base control is released even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
