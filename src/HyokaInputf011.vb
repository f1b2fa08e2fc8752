' Declares the controls of a question-input user control: for questions 110, 120, 121 and 130 a
' panel, two table layouts and a label each, a row of pnlKai panels keyed by question code, and
' three radio buttons in a layout for question 020. It also holds a ComInputHandler, two private
' enumerations naming key-handling outcomes, and three public events that code outside the control
' can subscribe to.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HyokaInputf011
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlQ110 As System.Windows.Forms.Panel
    Friend WithEvents tlpPnlQ110 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblQ110 As System.Windows.Forms.Label
    Friend WithEvents tlpQ110 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlQ120 As System.Windows.Forms.Panel
    Friend WithEvents tlpPnlQ120 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblQ120 As System.Windows.Forms.Label
    Friend WithEvents tlpQ120 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlQ121 As System.Windows.Forms.Panel
    Friend WithEvents tlpPnlQ121 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpQ121 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblQ121 As System.Windows.Forms.Label
    Friend WithEvents pnlQ130 As System.Windows.Forms.Panel
    Friend WithEvents tlpPnlQ130 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblQ130 As System.Windows.Forms.Label
    Friend WithEvents tlpQ130 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The pnlKai panels run from code 000 to 130, including 051 and 121, a wider range than the
    ''' four question groups declared above.
    ''' </summary>
    Friend WithEvents pnlKaiQ130 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ040 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ010 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ020 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ030 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ050 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ051 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ060 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ070 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ080 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ090 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ100 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ110 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ120 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ121 As System.Windows.Forms.Panel
    Friend WithEvents pnlKaiQ000 As System.Windows.Forms.Panel
    Friend WithEvents Question020Layout As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The suffix, not the declaration order (0, 2, 1), tells the three choices apart.
    ''' </summary>
    Friend WithEvents optQ020_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ020_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ020_1 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Created by a field initializer, so each control instance has its own handler once the base
    ''' constructor call has returned.
    ''' </summary>
    Private _comInput As New ComInputHandler

    'ユーザーコントロールのキー処理内容
    Private Enum enmCtrlTreatment
        ''' <summary>
        ''' Values start at 1, so a variable of this type left at its default of 0 matches neither
        ''' member.
        ''' </summary>
        ctKeyDown = 1   '前の質問へ
        ctKeyUp = 2     '次の質問へ
    End Enum

    'キー入力の戻り値
    Private Enum KEY_INPUT_RET
        ''' <summary>
        ''' Also starts at 1, so a default of 0 here means neither the previous nor the next move.
        ''' </summary>
        enmBT = 1       '前へ
        enmNT = 2       '次へ
    End Enum

    ''' <summary>
    ''' Each event is declared As a delegate type, so a handler must match that delegate's
    ''' signature.
    ''' </summary>
    Public Event puEvtCheckedChanged As puEvtCheckedChangedEventHandler
    Public Event puEvtKeyDown As puEvtKeyDownEventHandler
    Public Event puEvtGetFocus As puEvtGetFocusEventHandler

End Class
