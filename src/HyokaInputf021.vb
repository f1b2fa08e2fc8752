' A Windows Forms user control that lays out a multiple-choice questionnaire as items numbered 010
' to 150, with a parallel set of KaiQuestion panels. Items 010 to 040 and 120 to 150 each have an
' outer layout table, a caption label, an inner table and four radio buttons suffixed _0 to _3.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' designer's component container before the base class cleans up. Every instance also owns its own
' ComInputHandler, which is created during construction.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HyokaInputf021
    Inherits System.Windows.Forms.UserControl

#Region "Windows フォーム デザイナ生成コード "

    ''' <summary>
    ''' Initialization runs in this order: the base UserControl is constructed, then the
    ''' _comInputHandler field initializer runs, then InitializeComponent. The handler therefore
    ''' already exists before any control is created.
    ''' </summary>
    Public Sub New()
        ' In Visual Basic, instance field initializers run right after this base call. Statements
        ' placed before it could not use _comInputHandler.
        MyBase.New()
        InitializeComponent()
    End Sub

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバ
    'ーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs if disposing the components
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing = True). The
            ' null check covers a container that was never created.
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
    ''' Each of items 010 to 040 is built from a PanelTable for the outer layout, a Label for the
    ''' question text, and a Panel and Table that hold the choices.
    ''' </summary>
    Friend WithEvents Question010PanelTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Question010Label As System.Windows.Forms.Label
    Friend WithEvents Question010Panel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The radio suffix _0 to _3 gives the choice index within an item, so optQ010_2 is the third
    ''' choice of item 010. WinForms treats radio buttons that share a parent container as one
    ''' exclusive group.
    ''' </summary>
    Friend WithEvents optQ010_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ010_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Question010Table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Question020Panel As System.Windows.Forms.Panel
    Friend WithEvents Question020PanelTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Question020Label As System.Windows.Forms.Label
    Friend WithEvents Question030Panel As System.Windows.Forms.Panel
    Friend WithEvents Question030PanelTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Question030Label As System.Windows.Forms.Label
    Friend WithEvents Question040Panel As System.Windows.Forms.Panel
    ''' <summary>
    ''' The bare type name Panel resolves to System.Windows.Forms.Panel through the project's
    ''' imports, so these fields have the same type as the fully qualified declarations.
    ''' </summary>
    Friend WithEvents Question050Panel As Panel
    Friend WithEvents Question060Panel As Panel
    Friend WithEvents Question070Panel As Panel
    Friend WithEvents Question080Panel As Panel
    Friend WithEvents Question090Panel As Panel
    Friend WithEvents Question100Panel As Panel
    Friend WithEvents Question110Panel As Panel
    Friend WithEvents Question120Panel As Panel
    Friend WithEvents Question130Panel As Panel
    Friend WithEvents Question140Panel As Panel
    Friend WithEvents Question150Panel As Panel
    ''' <summary>
    ''' Sixteen KaiQuestion panels are declared, 000 through 150. KaiQuestion000Panel has no
    ''' Question000 counterpart among these fields.
    ''' </summary>
    Friend WithEvents KaiQuestion150Panel As System.Windows.Forms.Panel
    Friend WithEvents KaiQuestion040Panel As System.Windows.Forms.Panel
    Friend WithEvents KaiQuestion010Panel As Panel
    Friend WithEvents KaiQuestion020Panel As Panel
    Friend WithEvents KaiQuestion030Panel As Panel
    Friend WithEvents KaiQuestion050Panel As Panel
    Friend WithEvents KaiQuestion060Panel As Panel
    Friend WithEvents KaiQuestion070Panel As Panel
    Friend WithEvents KaiQuestion080Panel As System.Windows.Forms.Panel
    Friend WithEvents KaiQuestion090Panel As Panel
    Friend WithEvents KaiQuestion100Panel As Panel
    Friend WithEvents KaiQuestion110Panel As Panel
    Friend WithEvents KaiQuestion120Panel As Panel
    Friend WithEvents KaiQuestion130Panel As Panel
    Friend WithEvents KaiQuestion140Panel As Panel
    Friend WithEvents KaiQuestion000Panel As System.Windows.Forms.Panel
    Friend WithEvents Question020Table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optQ020_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ020_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ010_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ010_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ020_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ020_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Question030Table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optQ030_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ030_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ030_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ030_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Question040PanelTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Question040Label As System.Windows.Forms.Label
    Friend WithEvents Question040Table As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optQ040_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ040_3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The four item-110 radio buttons are declared here without a matching Question110 table or
    ''' label field. Only Question110Panel exists for that item.
    ''' </summary>
    Friend WithEvents optQ110_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ110_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ110_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ110_1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Items 120 to 150 use shorter names. QnnnPanelLayout, QnnnLabel and QnnnLayout play the same
    ''' roles as the PanelTable, Label and Table fields of items 010 to 040.
    ''' </summary>
    Friend WithEvents Q120PanelLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Q120Label As System.Windows.Forms.Label
    Friend WithEvents Q120Layout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optQ120_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ120_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ120_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ120_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Q130PanelLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Q130Label As System.Windows.Forms.Label
    Friend WithEvents Q130Layout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optQ130_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ130_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ130_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ130_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Q140PanelLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Q140Label As System.Windows.Forms.Label
    Friend WithEvents Q140Layout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optQ140_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ140_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ140_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ140_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Q150PanelLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Q150Label As System.Windows.Forms.Label
    Friend WithEvents Q150Layout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optQ150_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ150_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ150_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optQ150_1 As System.Windows.Forms.RadioButton

#End Region

    ''' <summary>
    ''' Each control instance gets its own ComInputHandler, so two questionnaires on one form never
    ''' share handler state.
    ''' </summary>
    Private _comInputHandler As New ComInputHandler

End Class
