Partial Class HyokaInputf01
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HyokaInputf01))
        Me.mglMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.tbaMenu = New System.Windows.Forms.ToolBar
        Me.tbaMenuEnd = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSp1 = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuAdd = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuUpd = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuDel = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSp2 = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSel = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSp3 = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuClr = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuExe = New System.Windows.Forms.ToolBarButton
        Me.pnlEnd = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.pnlSeibetsu = New System.Windows.Forms.Panel
        Me.optWoman = New System.Windows.Forms.RadioButton
        Me.optMan = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdKanjaIdSel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblShori = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.tlpHyojunM = New System.Windows.Forms.TableLayoutPanel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.tlpHyojun1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label35 = New System.Windows.Forms.Label
        Me.StandardLabel1 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.StandardHighLabel1 = New System.Windows.Forms.Label
        Me.lblP1 = New System.Windows.Forms.Label
        Me.lblP2 = New System.Windows.Forms.Label
        Me.lblPG = New System.Windows.Forms.Label
        Me.tlpHyojun2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label26 = New System.Windows.Forms.Label
        Me.StandardLabel2 = New System.Windows.Forms.Label
        Me.StandardHighLabel2 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.tlpHyojunG = New System.Windows.Forms.TableLayoutPanel
        Me.Label39 = New System.Windows.Forms.Label
        Me.StandardLabelGroup = New System.Windows.Forms.Label
        Me.StandardHighLabelGroup = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.tlpQPoint = New System.Windows.Forms.TableLayoutPanel
        Me.QuestionLabelQ010 = New System.Windows.Forms.Label
        Me.QuestionLabelQ051 = New System.Windows.Forms.Label
        Me.QuestionLabelQ060 = New System.Windows.Forms.Label
        Me.QuestionLabelQ070 = New System.Windows.Forms.Label
        Me.QuestionLabelQ050 = New System.Windows.Forms.Label
        Me.QuestionLabelQ020 = New System.Windows.Forms.Label
        Me.QuestionLabelQ030 = New System.Windows.Forms.Label
        Me.QuestionLabelQ040 = New System.Windows.Forms.Label
        Me.QuestionLabelQ120 = New System.Windows.Forms.Label
        Me.QuestionLabelQ121 = New System.Windows.Forms.Label
        Me.lblQ130 = New System.Windows.Forms.Label
        Me.lblQ110 = New System.Windows.Forms.Label
        Me.lblQ080 = New System.Windows.Forms.Label
        Me.lblQ090 = New System.Windows.Forms.Label
        Me.QuestionLabelQ100 = New System.Windows.Forms.Label
        Me.MeasureLabelM010 = New System.Windows.Forms.Label
        Me.MeasureLabelM020 = New System.Windows.Forms.Label
        Me.MeasureLabelM030 = New System.Windows.Forms.Label
        Me.MeasureLabelM040 = New System.Windows.Forms.Label
        Me.MeasureLabelM050 = New System.Windows.Forms.Label
        Me.MeasureLabelM051 = New System.Windows.Forms.Label
        Me.MeasureLabelM060 = New System.Windows.Forms.Label
        Me.MeasureLabelM070 = New System.Windows.Forms.Label
        Me.MeasureLabelM080 = New System.Windows.Forms.Label
        Me.MeasureLabelM090 = New System.Windows.Forms.Label
        Me.MeasureLabelM100 = New System.Windows.Forms.Label
        Me.MeasureLabelM110 = New System.Windows.Forms.Label
        Me.MeasureLabelM120 = New System.Windows.Forms.Label
        Me.MeasureLabelM121 = New System.Windows.Forms.Label
        Me.MeasureLabelM130 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmdQ010 = New System.Windows.Forms.Button
        Me.cmdQ020 = New System.Windows.Forms.Button
        Me.cmdQ030 = New System.Windows.Forms.Button
        Me.cmdQ040 = New System.Windows.Forms.Button
        Me.cmdQ050 = New System.Windows.Forms.Button
        Me.cmdQ051 = New System.Windows.Forms.Button
        Me.cmdQ060 = New System.Windows.Forms.Button
        Me.cmdQ121 = New System.Windows.Forms.Button
        Me.cmdQ120 = New System.Windows.Forms.Button
        Me.cmdQ110 = New System.Windows.Forms.Button
        Me.cmdQ100 = New System.Windows.Forms.Button
        Me.cmdQ090 = New System.Windows.Forms.Button
        Me.cmdQ080 = New System.Windows.Forms.Button
        Me.cmdQ070 = New System.Windows.Forms.Button
        Me.cmdQ130 = New System.Windows.Forms.Button
        Me.tlpCmdQ = New System.Windows.Forms.TableLayoutPanel
        Me.cmdKanjaStart = New System.Windows.Forms.Button
        Me.cmdQNext = New System.Windows.Forms.Button
        Me.lblBiIdo = New System.Windows.Forms.Label
        Me.cmdFaiIdo = New System.Windows.Forms.Button
        Me.cmdSdlIdo = New System.Windows.Forms.Button
        Me.lblKanjaStart = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ucdBirthYmd = New ShogaiHyoka.UserCtrl.DateTextBox
        Me.ucnNenrei = New ShogaiHyoka.UserCtrl.NumericTextBox
        Me.uctKanjaId = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.ucdChosaYmd = New ShogaiHyoka.UserCtrl.DateTextBox
        Me.uctChosaNen = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.ucnEdaNo = New ShogaiHyoka.UserCtrl.NumericTextBox
        Me.uctShogaimei = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.uctByomei = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.ucHyokaInputf011 = New ShogaiHyoka.HyokaInputf011
        Me.ucnEndNenrei = New ShogaiHyoka.UserCtrl.NumericTextBox
        Me.ucdEndYmd = New ShogaiHyoka.UserCtrl.DateTextBox
        Me.uctKanjaKana = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.uctKanjaNm = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.pnlEnd.SuspendLayout()
        Me.pnlSeibetsu.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpHyojunM.SuspendLayout()
        Me.tlpHyojun1.SuspendLayout()
        Me.tlpHyojun2.SuspendLayout()
        Me.tlpHyojunG.SuspendLayout()
        Me.tlpQPoint.SuspendLayout()
        Me.tlpCmdQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'mglMenu
        '
        Me.mglMenu.ImageStream = CType(resources.GetObject("mglMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.mglMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.mglMenu.Images.SetKeyName(0, "Menu_End.ico")
        Me.mglMenu.Images.SetKeyName(1, "Menu_ADD.ico")
        Me.mglMenu.Images.SetKeyName(2, "Menu_UPD.ico")
        Me.mglMenu.Images.SetKeyName(3, "Menu_DEL.ico")
        Me.mglMenu.Images.SetKeyName(4, "Menu_Clr.ico")
        Me.mglMenu.Images.SetKeyName(5, "Menu_Save.ico")
        Me.mglMenu.Images.SetKeyName(6, "Menu_Select.ico")
        '
        'tbaMenu
        '
        Me.tbaMenu.AutoSize = False
        Me.tbaMenu.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbaMenuEnd, Me.tbaMenuSp1, Me.tbaMenuAdd, Me.tbaMenuUpd, Me.tbaMenuDel, Me.tbaMenuSp2, Me.tbaMenuSel, Me.tbaMenuSp3, Me.tbaMenuClr, Me.tbaMenuExe})
        Me.tbaMenu.DropDownArrows = True
        Me.tbaMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbaMenu.ImageList = Me.mglMenu
        Me.tbaMenu.Location = New System.Drawing.Point(0, 0)
        Me.tbaMenu.Name = "tbaMenu"
        Me.tbaMenu.ShowToolTips = True
        Me.tbaMenu.Size = New System.Drawing.Size(1017, 56)
        Me.tbaMenu.TabIndex = 47
        '
        'tbaMenuEnd
        '
        Me.tbaMenuEnd.ImageIndex = 0
        Me.tbaMenuEnd.Name = "tbaMenuEnd"
        Me.tbaMenuEnd.Text = "終了"
        '
        'tbaMenuSp1
        '
        Me.tbaMenuSp1.Name = "tbaMenuSp1"
        Me.tbaMenuSp1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaMenuAdd
        '
        Me.tbaMenuAdd.ImageIndex = 1
        Me.tbaMenuAdd.Name = "tbaMenuAdd"
        Me.tbaMenuAdd.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbaMenuAdd.Text = "新規"
        '
        'tbaMenuUpd
        '
        Me.tbaMenuUpd.ImageIndex = 2
        Me.tbaMenuUpd.Name = "tbaMenuUpd"
        Me.tbaMenuUpd.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbaMenuUpd.Text = "変更"
        '
        'tbaMenuDel
        '
        Me.tbaMenuDel.ImageIndex = 3
        Me.tbaMenuDel.Name = "tbaMenuDel"
        Me.tbaMenuDel.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbaMenuDel.Text = "削除"
        '
        'tbaMenuSp2
        '
        Me.tbaMenuSp2.Name = "tbaMenuSp2"
        Me.tbaMenuSp2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaMenuSel
        '
        Me.tbaMenuSel.ImageIndex = 6
        Me.tbaMenuSel.Name = "tbaMenuSel"
        Me.tbaMenuSel.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbaMenuSel.Text = "照会"
        '
        'tbaMenuSp3
        '
        Me.tbaMenuSp3.Name = "tbaMenuSp3"
        Me.tbaMenuSp3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaMenuClr
        '
        Me.tbaMenuClr.ImageIndex = 4
        Me.tbaMenuClr.Name = "tbaMenuClr"
        Me.tbaMenuClr.Text = "ｸﾘｱ"
        '
        'tbaMenuExe
        '
        Me.tbaMenuExe.ImageIndex = 5
        Me.tbaMenuExe.Name = "tbaMenuExe"
        Me.tbaMenuExe.Text = "保存"
        '
        'pnlEnd
        '
        Me.pnlEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEnd.Controls.Add(Me.ucnEndNenrei)
        Me.pnlEnd.Controls.Add(Me.ucdEndYmd)
        Me.pnlEnd.Controls.Add(Me.Label11)
        Me.pnlEnd.Controls.Add(Me.Label12)
        Me.pnlEnd.Controls.Add(Me.Label10)
        Me.pnlEnd.Location = New System.Drawing.Point(593, 116)
        Me.pnlEnd.Name = "pnlEnd"
        Me.pnlEnd.Size = New System.Drawing.Size(362, 30)
        Me.pnlEnd.TabIndex = 334
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(321, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 322
        Me.Label11.Text = "歳）"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(186, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 321
        Me.Label12.Text = "(調査終了時"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 319
        Me.Label10.Text = "調査終了日"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(594, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 332
        Me.Label7.Text = "カナ"
        '
        'pnlSeibetsu
        '
        Me.pnlSeibetsu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeibetsu.Controls.Add(Me.optWoman)
        Me.pnlSeibetsu.Controls.Add(Me.optMan)
        Me.pnlSeibetsu.Location = New System.Drawing.Point(148, 118)
        Me.pnlSeibetsu.Name = "pnlSeibetsu"
        Me.pnlSeibetsu.Size = New System.Drawing.Size(125, 27)
        Me.pnlSeibetsu.TabIndex = 330
        '
        'optWoman
        '
        Me.optWoman.AutoCheck = False
        Me.optWoman.AutoSize = True
        Me.optWoman.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optWoman.Location = New System.Drawing.Point(65, 4)
        Me.optWoman.Name = "optWoman"
        Me.optWoman.Size = New System.Drawing.Size(53, 17)
        Me.optWoman.TabIndex = 296
        Me.optWoman.Tag = "CL"
        Me.optWoman.Text = "女性"
        Me.optWoman.UseVisualStyleBackColor = True
        '
        'optMan
        '
        Me.optMan.AutoCheck = False
        Me.optMan.AutoSize = True
        Me.optMan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMan.Location = New System.Drawing.Point(4, 4)
        Me.optMan.Name = "optMan"
        Me.optMan.Size = New System.Drawing.Size(53, 17)
        Me.optMan.TabIndex = 295
        Me.optMan.Tag = "CL"
        Me.optMan.Text = "男性"
        Me.optMan.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(56, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 329
        Me.Label6.Text = "性別"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(557, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 328
        Me.Label5.Text = "歳）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(439, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 327
        Me.Label4.Text = "(調査時点"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(279, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 325
        Me.Label3.Text = "生年月日"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 323
        Me.Label2.Text = "氏名"
        '
        'cmdKanjaIdSel
        '
        Me.cmdKanjaIdSel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKanjaIdSel.Location = New System.Drawing.Point(648, 66)
        Me.cmdKanjaIdSel.Name = "cmdKanjaIdSel"
        Me.cmdKanjaIdSel.Size = New System.Drawing.Size(138, 24)
        Me.cmdKanjaIdSel.TabIndex = 321
        Me.cmdKanjaIdSel.TabStop = False
        Me.cmdKanjaIdSel.Text = "患者ID検索画面起動"
        Me.cmdKanjaIdSel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(411, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 320
        Me.Label1.Text = "●患者ＩＤ"
        '
        'lblShori
        '
        Me.lblShori.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShori.ForeColor = System.Drawing.Color.Blue
        Me.lblShori.Location = New System.Drawing.Point(778, 9)
        Me.lblShori.Name = "lblShori"
        Me.lblShori.Size = New System.Drawing.Size(227, 47)
        Me.lblShori.TabIndex = 352
        Me.lblShori.Tag = ""
        Me.lblShori.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(25, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 16)
        Me.Label16.TabIndex = 354
        Me.Label16.Text = "●調査年月日"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(351, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 16)
        Me.Label17.TabIndex = 355
        Me.Label17.Text = "年"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojunM, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojun1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblP1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblP2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPG, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojun2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojunG, 3, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(54, 197)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(903, 85)
        Me.TableLayoutPanel1.TabIndex = 359
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(1, 34)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(224, 24)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "当人の領域値"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(1, 1)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(224, 32)
        Me.Label21.TabIndex = 3
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(226, 1)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(224, 32)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "セルフケア" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 60]"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(451, 1)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(224, 32)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "移動" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 40]"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(676, 1)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(226, 32)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "合計点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 100]"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpHyojunM
        '
        Me.tlpHyojunM.ColumnCount = 2
        Me.tlpHyojunM.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHyojunM.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tlpHyojunM.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpHyojunM.Controls.Add(Me.Label24, 1, 0)
        Me.tlpHyojunM.Controls.Add(Me.Label23, 0, 0)
        Me.tlpHyojunM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHyojunM.Location = New System.Drawing.Point(1, 59)
        Me.tlpHyojunM.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojunM.Name = "tlpHyojunM"
        Me.tlpHyojunM.RowCount = 1
        Me.tlpHyojunM.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHyojunM.Size = New System.Drawing.Size(224, 25)
        Me.tlpHyojunM.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(128, 0)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 25)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "(標準偏差)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 25)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "標準値"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpHyojun1
        '
        Me.tlpHyojun1.ColumnCount = 4
        Me.tlpHyojun1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHyojun1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHyojun1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpHyojun1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpHyojun1.Controls.Add(Me.Label35, 3, 0)
        Me.tlpHyojun1.Controls.Add(Me.StandardLabel1, 0, 0)
        Me.tlpHyojun1.Controls.Add(Me.Label27, 1, 0)
        Me.tlpHyojun1.Controls.Add(Me.StandardHighLabel1, 2, 0)
        Me.tlpHyojun1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHyojun1.Location = New System.Drawing.Point(226, 59)
        Me.tlpHyojun1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojun1.Name = "tlpHyojun1"
        Me.tlpHyojun1.RowCount = 1
        Me.tlpHyojun1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHyojun1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpHyojun1.Size = New System.Drawing.Size(224, 25)
        Me.tlpHyojun1.TabIndex = 6
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.MistyRose
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(178, 0)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(46, 25)
        Me.Label35.TabIndex = 366
        Me.Label35.Text = ")"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardLabel1
        '
        Me.StandardLabel1.BackColor = System.Drawing.Color.MistyRose
        Me.StandardLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardLabel1.Location = New System.Drawing.Point(0, 0)
        Me.StandardLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardLabel1.Name = "lblH1"
        Me.StandardLabel1.Size = New System.Drawing.Size(89, 25)
        Me.StandardLabel1.TabIndex = 364
        Me.StandardLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.MistyRose
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(89, 0)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 25)
        Me.Label27.TabIndex = 363
        Me.Label27.Text = "("
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabel1
        '
        Me.StandardHighLabel1.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabel1.Location = New System.Drawing.Point(111, 0)
        Me.StandardHighLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabel1.Name = "lblHH1"
        Me.StandardHighLabel1.Size = New System.Drawing.Size(67, 25)
        Me.StandardHighLabel1.TabIndex = 365
        Me.StandardHighLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP1
        '
        Me.lblP1.BackColor = System.Drawing.SystemColors.Window
        Me.lblP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblP1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1.Location = New System.Drawing.Point(226, 34)
        Me.lblP1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(224, 24)
        Me.lblP1.TabIndex = 7
        Me.lblP1.Text = "0"
        Me.lblP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP2
        '
        Me.lblP2.BackColor = System.Drawing.SystemColors.Window
        Me.lblP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP2.Location = New System.Drawing.Point(451, 34)
        Me.lblP2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblP2.Name = "lblP2"
        Me.lblP2.Size = New System.Drawing.Size(224, 24)
        Me.lblP2.TabIndex = 8
        Me.lblP2.Text = "0"
        Me.lblP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPG
        '
        Me.lblPG.BackColor = System.Drawing.SystemColors.Window
        Me.lblPG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPG.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPG.Location = New System.Drawing.Point(676, 34)
        Me.lblPG.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPG.Name = "lblPG"
        Me.lblPG.Size = New System.Drawing.Size(226, 24)
        Me.lblPG.TabIndex = 9
        Me.lblPG.Text = "0"
        Me.lblPG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpHyojun2
        '
        Me.tlpHyojun2.ColumnCount = 4
        Me.tlpHyojun2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHyojun2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHyojun2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpHyojun2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpHyojun2.Controls.Add(Me.Label26, 3, 0)
        Me.tlpHyojun2.Controls.Add(Me.StandardLabel2, 0, 0)
        Me.tlpHyojun2.Controls.Add(Me.StandardHighLabel2, 2, 0)
        Me.tlpHyojun2.Controls.Add(Me.Label33, 1, 0)
        Me.tlpHyojun2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHyojun2.Location = New System.Drawing.Point(451, 59)
        Me.tlpHyojun2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojun2.Name = "tlpHyojun2"
        Me.tlpHyojun2.RowCount = 1
        Me.tlpHyojun2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHyojun2.Size = New System.Drawing.Size(224, 25)
        Me.tlpHyojun2.TabIndex = 10
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.MistyRose
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(178, 0)
        Me.Label26.Margin = New System.Windows.Forms.Padding(0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 25)
        Me.Label26.TabIndex = 367
        Me.Label26.Text = ")"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardLabel2
        '
        Me.StandardLabel2.BackColor = System.Drawing.Color.MistyRose
        Me.StandardLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardLabel2.Location = New System.Drawing.Point(0, 0)
        Me.StandardLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardLabel2.Name = "lblH2"
        Me.StandardLabel2.Size = New System.Drawing.Size(89, 25)
        Me.StandardLabel2.TabIndex = 364
        Me.StandardLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabel2
        '
        Me.StandardHighLabel2.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabel2.Location = New System.Drawing.Point(111, 0)
        Me.StandardHighLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabel2.Name = "lblHH2"
        Me.StandardHighLabel2.Size = New System.Drawing.Size(67, 25)
        Me.StandardHighLabel2.TabIndex = 365
        Me.StandardHighLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.MistyRose
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(89, 0)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 25)
        Me.Label33.TabIndex = 363
        Me.Label33.Text = "("
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpHyojunG
        '
        Me.tlpHyojunG.ColumnCount = 4
        Me.tlpHyojunG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHyojunG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHyojunG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpHyojunG.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpHyojunG.Controls.Add(Me.Label39, 3, 0)
        Me.tlpHyojunG.Controls.Add(Me.StandardLabelGroup, 0, 0)
        Me.tlpHyojunG.Controls.Add(Me.StandardHighLabelGroup, 2, 0)
        Me.tlpHyojunG.Controls.Add(Me.Label37, 1, 0)
        Me.tlpHyojunG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHyojunG.Location = New System.Drawing.Point(676, 59)
        Me.tlpHyojunG.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojunG.Name = "tlpHyojunG"
        Me.tlpHyojunG.RowCount = 1
        Me.tlpHyojunG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHyojunG.Size = New System.Drawing.Size(226, 25)
        Me.tlpHyojunG.TabIndex = 11
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.MistyRose
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(179, 0)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 25)
        Me.Label39.TabIndex = 370
        Me.Label39.Text = ")"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardLabelGroup
        '
        Me.StandardLabelGroup.BackColor = System.Drawing.Color.MistyRose
        Me.StandardLabelGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardLabelGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardLabelGroup.Location = New System.Drawing.Point(0, 0)
        Me.StandardLabelGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardLabelGroup.Name = "lblHG"
        Me.StandardLabelGroup.Size = New System.Drawing.Size(90, 25)
        Me.StandardLabelGroup.TabIndex = 365
        Me.StandardLabelGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabelGroup
        '
        Me.StandardHighLabelGroup.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabelGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabelGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabelGroup.Location = New System.Drawing.Point(112, 0)
        Me.StandardHighLabelGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabelGroup.Name = "lblHHG"
        Me.StandardHighLabelGroup.Size = New System.Drawing.Size(67, 25)
        Me.StandardHighLabelGroup.TabIndex = 369
        Me.StandardHighLabelGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.MistyRose
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(90, 0)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(22, 25)
        Me.Label37.TabIndex = 368
        Me.Label37.Text = "("
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpQPoint
        '
        Me.tlpQPoint.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpQPoint.ColumnCount = 15
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.659999!))
        Me.tlpQPoint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.76!))
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ010, 0, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ051, 5, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ060, 6, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ070, 7, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ050, 4, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ020, 1, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ030, 2, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ040, 3, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ120, 12, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ121, 13, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ130, 14, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ110, 11, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ080, 8, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ090, 9, 1)
        Me.tlpQPoint.Controls.Add(Me.QuestionLabelQ100, 10, 1)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM010, 0, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM020, 1, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM030, 2, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM040, 3, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM050, 4, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM051, 5, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM060, 6, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM070, 7, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM080, 8, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM090, 9, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM100, 10, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM110, 11, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM120, 12, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM121, 13, 0)
        Me.tlpQPoint.Controls.Add(Me.MeasureLabelM130, 14, 0)
        Me.tlpQPoint.Location = New System.Drawing.Point(54, 338)
        Me.tlpQPoint.Name = "tlpQPoint"
        Me.tlpQPoint.RowCount = 2
        Me.tlpQPoint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpQPoint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpQPoint.Size = New System.Drawing.Size(903, 41)
        Me.tlpQPoint.TabIndex = 360
        '
        'QuestionLabelQ010
        '
        Me.QuestionLabelQ010.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ010.Location = New System.Drawing.Point(1, 21)
        Me.QuestionLabelQ010.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ010.Name = "lblQ010"
        Me.QuestionLabelQ010.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ010.TabIndex = 37
        Me.QuestionLabelQ010.Tag = "CL"
        Me.QuestionLabelQ010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ051
        '
        Me.QuestionLabelQ051.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ051.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ051.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ051.Location = New System.Drawing.Point(301, 21)
        Me.QuestionLabelQ051.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ051.Name = "lblQ051"
        Me.QuestionLabelQ051.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ051.TabIndex = 36
        Me.QuestionLabelQ051.Tag = "CL"
        Me.QuestionLabelQ051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ060
        '
        Me.QuestionLabelQ060.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ060.Location = New System.Drawing.Point(361, 21)
        Me.QuestionLabelQ060.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ060.Name = "lblQ060"
        Me.QuestionLabelQ060.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ060.TabIndex = 35
        Me.QuestionLabelQ060.Tag = "CL"
        Me.QuestionLabelQ060.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ070
        '
        Me.QuestionLabelQ070.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ070.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ070.Location = New System.Drawing.Point(421, 21)
        Me.QuestionLabelQ070.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ070.Name = "lblQ070"
        Me.QuestionLabelQ070.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ070.TabIndex = 34
        Me.QuestionLabelQ070.Tag = "CL"
        Me.QuestionLabelQ070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ050
        '
        Me.QuestionLabelQ050.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ050.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ050.Location = New System.Drawing.Point(241, 21)
        Me.QuestionLabelQ050.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ050.Name = "lblQ050"
        Me.QuestionLabelQ050.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ050.TabIndex = 33
        Me.QuestionLabelQ050.Tag = "CL"
        Me.QuestionLabelQ050.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ020
        '
        Me.QuestionLabelQ020.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ020.Location = New System.Drawing.Point(61, 21)
        Me.QuestionLabelQ020.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ020.Name = "lblQ020"
        Me.QuestionLabelQ020.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ020.TabIndex = 32
        Me.QuestionLabelQ020.Tag = "CL"
        Me.QuestionLabelQ020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ030
        '
        Me.QuestionLabelQ030.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ030.Location = New System.Drawing.Point(121, 21)
        Me.QuestionLabelQ030.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ030.Name = "lblQ030"
        Me.QuestionLabelQ030.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ030.TabIndex = 31
        Me.QuestionLabelQ030.Tag = "CL"
        Me.QuestionLabelQ030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ040
        '
        Me.QuestionLabelQ040.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ040.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ040.Location = New System.Drawing.Point(181, 21)
        Me.QuestionLabelQ040.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ040.Name = "lblQ040"
        Me.QuestionLabelQ040.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ040.TabIndex = 30
        Me.QuestionLabelQ040.Tag = "CL"
        Me.QuestionLabelQ040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ120
        '
        Me.QuestionLabelQ120.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ120.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ120.Location = New System.Drawing.Point(721, 21)
        Me.QuestionLabelQ120.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ120.Name = "lblQ120"
        Me.QuestionLabelQ120.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ120.TabIndex = 29
        Me.QuestionLabelQ120.Tag = "CL"
        Me.QuestionLabelQ120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ121
        '
        Me.QuestionLabelQ121.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ121.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ121.Location = New System.Drawing.Point(781, 21)
        Me.QuestionLabelQ121.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ121.Name = "lblQ121"
        Me.QuestionLabelQ121.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ121.TabIndex = 28
        Me.QuestionLabelQ121.Tag = "CL"
        Me.QuestionLabelQ121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ130
        '
        Me.lblQ130.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ130.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ130.Location = New System.Drawing.Point(841, 21)
        Me.lblQ130.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ130.Name = "lblQ130"
        Me.lblQ130.Size = New System.Drawing.Size(61, 19)
        Me.lblQ130.TabIndex = 27
        Me.lblQ130.Tag = "CL"
        Me.lblQ130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ110
        '
        Me.lblQ110.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ110.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ110.Location = New System.Drawing.Point(661, 21)
        Me.lblQ110.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ110.Name = "lblQ110"
        Me.lblQ110.Size = New System.Drawing.Size(59, 19)
        Me.lblQ110.TabIndex = 26
        Me.lblQ110.Tag = "CL"
        Me.lblQ110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ080
        '
        Me.lblQ080.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ080.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ080.Location = New System.Drawing.Point(481, 21)
        Me.lblQ080.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ080.Name = "lblQ080"
        Me.lblQ080.Size = New System.Drawing.Size(59, 19)
        Me.lblQ080.TabIndex = 25
        Me.lblQ080.Tag = "CL"
        Me.lblQ080.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ090
        '
        Me.lblQ090.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ090.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ090.Location = New System.Drawing.Point(541, 21)
        Me.lblQ090.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ090.Name = "lblQ090"
        Me.lblQ090.Size = New System.Drawing.Size(59, 19)
        Me.lblQ090.TabIndex = 24
        Me.lblQ090.Tag = "CL"
        Me.lblQ090.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'QuestionLabelQ100
        '
        Me.QuestionLabelQ100.BackColor = System.Drawing.SystemColors.Window
        Me.QuestionLabelQ100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionLabelQ100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionLabelQ100.Location = New System.Drawing.Point(601, 21)
        Me.QuestionLabelQ100.Margin = New System.Windows.Forms.Padding(0)
        Me.QuestionLabelQ100.Name = "lblQ100"
        Me.QuestionLabelQ100.Size = New System.Drawing.Size(59, 19)
        Me.QuestionLabelQ100.TabIndex = 23
        Me.QuestionLabelQ100.Tag = "CL"
        Me.QuestionLabelQ100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM010
        '
        Me.MeasureLabelM010.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM010.Location = New System.Drawing.Point(1, 1)
        Me.MeasureLabelM010.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM010.Name = "lblM010"
        Me.MeasureLabelM010.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM010.TabIndex = 8
        Me.MeasureLabelM010.Text = "Q1"
        Me.MeasureLabelM010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM020
        '
        Me.MeasureLabelM020.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM020.Location = New System.Drawing.Point(61, 1)
        Me.MeasureLabelM020.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM020.Name = "lblM020"
        Me.MeasureLabelM020.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM020.TabIndex = 9
        Me.MeasureLabelM020.Text = "Q2"
        Me.MeasureLabelM020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM030
        '
        Me.MeasureLabelM030.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM030.Location = New System.Drawing.Point(121, 1)
        Me.MeasureLabelM030.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM030.Name = "lblM030"
        Me.MeasureLabelM030.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM030.TabIndex = 10
        Me.MeasureLabelM030.Text = "Q3"
        Me.MeasureLabelM030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM040
        '
        Me.MeasureLabelM040.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM040.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM040.Location = New System.Drawing.Point(181, 1)
        Me.MeasureLabelM040.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM040.Name = "lblM040"
        Me.MeasureLabelM040.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM040.TabIndex = 11
        Me.MeasureLabelM040.Text = "Q4"
        Me.MeasureLabelM040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM050
        '
        Me.MeasureLabelM050.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM050.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM050.Location = New System.Drawing.Point(241, 1)
        Me.MeasureLabelM050.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM050.Name = "lblM050"
        Me.MeasureLabelM050.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM050.TabIndex = 12
        Me.MeasureLabelM050.Text = "Q5"
        Me.MeasureLabelM050.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM051
        '
        Me.MeasureLabelM051.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM051.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM051.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM051.ForeColor = System.Drawing.Color.Blue
        Me.MeasureLabelM051.Location = New System.Drawing.Point(301, 1)
        Me.MeasureLabelM051.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM051.Name = "lblM051"
        Me.MeasureLabelM051.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM051.TabIndex = 13
        Me.MeasureLabelM051.Text = "Q5'"
        Me.MeasureLabelM051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM060
        '
        Me.MeasureLabelM060.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM060.Location = New System.Drawing.Point(361, 1)
        Me.MeasureLabelM060.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM060.Name = "lblM060"
        Me.MeasureLabelM060.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM060.TabIndex = 14
        Me.MeasureLabelM060.Text = "Q6"
        Me.MeasureLabelM060.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM070
        '
        Me.MeasureLabelM070.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM070.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM070.Location = New System.Drawing.Point(421, 1)
        Me.MeasureLabelM070.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM070.Name = "lblM070"
        Me.MeasureLabelM070.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM070.TabIndex = 15
        Me.MeasureLabelM070.Text = "Q7"
        Me.MeasureLabelM070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM080
        '
        Me.MeasureLabelM080.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM080.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM080.Location = New System.Drawing.Point(481, 1)
        Me.MeasureLabelM080.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM080.Name = "lblM080"
        Me.MeasureLabelM080.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM080.TabIndex = 16
        Me.MeasureLabelM080.Text = "Q8"
        Me.MeasureLabelM080.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM090
        '
        Me.MeasureLabelM090.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM090.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM090.Location = New System.Drawing.Point(541, 1)
        Me.MeasureLabelM090.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM090.Name = "lblM090"
        Me.MeasureLabelM090.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM090.TabIndex = 17
        Me.MeasureLabelM090.Text = "Q9"
        Me.MeasureLabelM090.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM100
        '
        Me.MeasureLabelM100.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM100.Location = New System.Drawing.Point(601, 1)
        Me.MeasureLabelM100.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM100.Name = "lblM100"
        Me.MeasureLabelM100.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM100.TabIndex = 18
        Me.MeasureLabelM100.Text = "Q10"
        Me.MeasureLabelM100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM110
        '
        Me.MeasureLabelM110.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM110.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM110.Location = New System.Drawing.Point(661, 1)
        Me.MeasureLabelM110.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM110.Name = "lblM110"
        Me.MeasureLabelM110.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM110.TabIndex = 19
        Me.MeasureLabelM110.Text = "Q11"
        Me.MeasureLabelM110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM120
        '
        Me.MeasureLabelM120.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM120.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM120.Location = New System.Drawing.Point(721, 1)
        Me.MeasureLabelM120.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM120.Name = "lblM120"
        Me.MeasureLabelM120.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM120.TabIndex = 20
        Me.MeasureLabelM120.Text = "Q12"
        Me.MeasureLabelM120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM121
        '
        Me.MeasureLabelM121.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM121.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM121.ForeColor = System.Drawing.Color.Blue
        Me.MeasureLabelM121.Location = New System.Drawing.Point(781, 1)
        Me.MeasureLabelM121.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM121.Name = "lblM121"
        Me.MeasureLabelM121.Size = New System.Drawing.Size(59, 19)
        Me.MeasureLabelM121.TabIndex = 21
        Me.MeasureLabelM121.Text = "Q12'"
        Me.MeasureLabelM121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeasureLabelM130
        '
        Me.MeasureLabelM130.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MeasureLabelM130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MeasureLabelM130.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureLabelM130.Location = New System.Drawing.Point(841, 1)
        Me.MeasureLabelM130.Margin = New System.Windows.Forms.Padding(0)
        Me.MeasureLabelM130.Name = "lblM130"
        Me.MeasureLabelM130.Size = New System.Drawing.Size(61, 19)
        Me.MeasureLabelM130.TabIndex = 22
        Me.MeasureLabelM130.Text = "Q13"
        Me.MeasureLabelM130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(50, 383)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(768, 19)
        Me.Label46.TabIndex = 361
        Me.Label46.Text = "最近の１～２週間の生活を振り返り、それぞれの動作に関して「できる」「少しできる」「できない」かを判定して選択して下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(50, 401)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(781, 24)
        Me.Label47.TabIndex = 362
        Me.Label47.Text = "普段はしていないか、または手伝ってもらっていても自分でやればできる場合は「できる」としてください。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(55, 175)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 364
        Me.Label8.Text = "障害名"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(55, 151)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 363
        Me.Label9.Text = "病名"
        '
        'cmdQ010
        '
        Me.cmdQ010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ010.Location = New System.Drawing.Point(0, 0)
        Me.cmdQ010.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ010.Name = "cmdQ010"
        Me.cmdQ010.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ010.TabIndex = 368
        Me.cmdQ010.TabStop = False
        Me.cmdQ010.Text = "Q1.食事"
        Me.cmdQ010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ010.UseVisualStyleBackColor = True
        '
        'cmdQ020
        '
        Me.cmdQ020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ020.Location = New System.Drawing.Point(112, 0)
        Me.cmdQ020.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ020.Name = "cmdQ020"
        Me.cmdQ020.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ020.TabIndex = 369
        Me.cmdQ020.TabStop = False
        Me.cmdQ020.Text = "Q2.整容"
        Me.cmdQ020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ020.UseVisualStyleBackColor = True
        '
        'cmdQ030
        '
        Me.cmdQ030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ030.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ030.Location = New System.Drawing.Point(224, 0)
        Me.cmdQ030.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ030.Name = "cmdQ030"
        Me.cmdQ030.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ030.TabIndex = 370
        Me.cmdQ030.TabStop = False
        Me.cmdQ030.Text = "Q3.入浴"
        Me.cmdQ030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ030.UseVisualStyleBackColor = True
        '
        'cmdQ040
        '
        Me.cmdQ040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ040.Location = New System.Drawing.Point(336, 0)
        Me.cmdQ040.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ040.Name = "cmdQ040"
        Me.cmdQ040.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ040.TabIndex = 371
        Me.cmdQ040.TabStop = False
        Me.cmdQ040.Text = "Q4.上半身更衣"
        Me.cmdQ040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ040.UseVisualStyleBackColor = True
        '
        'cmdQ050
        '
        Me.cmdQ050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ050.Location = New System.Drawing.Point(448, 0)
        Me.cmdQ050.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ050.Name = "cmdQ050"
        Me.cmdQ050.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ050.TabIndex = 372
        Me.cmdQ050.TabStop = False
        Me.cmdQ050.Text = "Q5.下半身更衣"
        Me.cmdQ050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ050.UseVisualStyleBackColor = True
        '
        'cmdQ051
        '
        Me.cmdQ051.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ051.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ051.ForeColor = System.Drawing.Color.Blue
        Me.cmdQ051.Location = New System.Drawing.Point(560, 0)
        Me.cmdQ051.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ051.Name = "cmdQ051"
        Me.cmdQ051.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ051.TabIndex = 373
        Me.cmdQ051.TabStop = False
        Me.cmdQ051.Text = "Q5'.装具義肢装着"
        Me.cmdQ051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ051.UseVisualStyleBackColor = True
        '
        'cmdQ060
        '
        Me.cmdQ060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ060.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ060.Location = New System.Drawing.Point(672, 0)
        Me.cmdQ060.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ060.Name = "cmdQ060"
        Me.cmdQ060.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ060.TabIndex = 374
        Me.cmdQ060.TabStop = False
        Me.cmdQ060.Text = "Q6.トイレ動作"
        Me.cmdQ060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ060.UseVisualStyleBackColor = True
        '
        'cmdQ121
        '
        Me.cmdQ121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ121.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ121.ForeColor = System.Drawing.Color.Blue
        Me.cmdQ121.Location = New System.Drawing.Point(560, 27)
        Me.cmdQ121.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ121.Name = "cmdQ121"
        Me.cmdQ121.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ121.TabIndex = 381
        Me.cmdQ121.TabStop = False
        Me.cmdQ121.Text = "Q12'.車椅子駆動"
        Me.cmdQ121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ121.UseVisualStyleBackColor = True
        '
        'cmdQ120
        '
        Me.cmdQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ120.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ120.Location = New System.Drawing.Point(448, 27)
        Me.cmdQ120.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ120.Name = "cmdQ120"
        Me.cmdQ120.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ120.TabIndex = 380
        Me.cmdQ120.TabStop = False
        Me.cmdQ120.Text = "Q12.平地歩行"
        Me.cmdQ120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ120.UseVisualStyleBackColor = True
        '
        'cmdQ110
        '
        Me.cmdQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ110.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ110.Location = New System.Drawing.Point(336, 27)
        Me.cmdQ110.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ110.Name = "cmdQ110"
        Me.cmdQ110.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ110.TabIndex = 379
        Me.cmdQ110.TabStop = False
        Me.cmdQ110.Text = "Q11.浴槽の出入り"
        Me.cmdQ110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ110.UseVisualStyleBackColor = True
        '
        'cmdQ100
        '
        Me.cmdQ100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ100.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ100.Location = New System.Drawing.Point(224, 27)
        Me.cmdQ100.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ100.Name = "cmdQ100"
        Me.cmdQ100.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ100.TabIndex = 378
        Me.cmdQ100.TabStop = False
        Me.cmdQ100.Text = "Q10.便器移乗"
        Me.cmdQ100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ100.UseVisualStyleBackColor = True
        '
        'cmdQ090
        '
        Me.cmdQ090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ090.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ090.Location = New System.Drawing.Point(112, 27)
        Me.cmdQ090.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ090.Name = "cmdQ090"
        Me.cmdQ090.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ090.TabIndex = 377
        Me.cmdQ090.TabStop = False
        Me.cmdQ090.Text = "Q9.椅子移乗"
        Me.cmdQ090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ090.UseVisualStyleBackColor = True
        '
        'cmdQ080
        '
        Me.cmdQ080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ080.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ080.Location = New System.Drawing.Point(0, 27)
        Me.cmdQ080.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ080.Name = "cmdQ080"
        Me.cmdQ080.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ080.TabIndex = 376
        Me.cmdQ080.TabStop = False
        Me.cmdQ080.Text = "Q8.排便管理"
        Me.cmdQ080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ080.UseVisualStyleBackColor = True
        '
        'cmdQ070
        '
        Me.cmdQ070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ070.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ070.Location = New System.Drawing.Point(784, 0)
        Me.cmdQ070.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ070.Name = "cmdQ070"
        Me.cmdQ070.Size = New System.Drawing.Size(119, 27)
        Me.cmdQ070.TabIndex = 375
        Me.cmdQ070.TabStop = False
        Me.cmdQ070.Text = "Q7.排尿管理"
        Me.cmdQ070.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ070.UseVisualStyleBackColor = True
        '
        'cmdQ130
        '
        Me.cmdQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ130.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ130.Location = New System.Drawing.Point(672, 27)
        Me.cmdQ130.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ130.Name = "cmdQ130"
        Me.cmdQ130.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ130.TabIndex = 382
        Me.cmdQ130.TabStop = False
        Me.cmdQ130.Text = "Q13.階段昇降"
        Me.cmdQ130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ130.UseVisualStyleBackColor = True
        '
        'tlpCmdQ
        '
        Me.tlpCmdQ.ColumnCount = 8
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpCmdQ.Controls.Add(Me.cmdQ010, 0, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ020, 1, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ030, 2, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ130, 6, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ040, 3, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ121, 5, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ050, 4, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ120, 4, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ051, 5, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ110, 3, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ060, 6, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ100, 2, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ070, 7, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ090, 1, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ080, 0, 1)
        Me.tlpCmdQ.Location = New System.Drawing.Point(54, 283)
        Me.tlpCmdQ.Name = "tlpCmdQ"
        Me.tlpCmdQ.RowCount = 2
        Me.tlpCmdQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCmdQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCmdQ.Size = New System.Drawing.Size(903, 54)
        Me.tlpCmdQ.TabIndex = 383
        '
        'cmdKanjaStart
        '
        Me.cmdKanjaStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKanjaStart.Location = New System.Drawing.Point(792, 66)
        Me.cmdKanjaStart.Name = "cmdKanjaStart"
        Me.cmdKanjaStart.Size = New System.Drawing.Size(93, 24)
        Me.cmdKanjaStart.TabIndex = 390
        Me.cmdKanjaStart.TabStop = False
        Me.cmdKanjaStart.Text = "入力開始"
        Me.cmdKanjaStart.UseVisualStyleBackColor = True
        '
        'cmdQNext
        '
        Me.cmdQNext.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQNext.Location = New System.Drawing.Point(870, 418)
        Me.cmdQNext.Name = "cmdQNext"
        Me.cmdQNext.Size = New System.Drawing.Size(135, 37)
        Me.cmdQNext.TabIndex = 391
        Me.cmdQNext.TabStop = False
        Me.cmdQNext.Text = "次の質問へ"
        Me.cmdQNext.UseVisualStyleBackColor = True
        '
        'lblBiIdo
        '
        Me.lblBiIdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBiIdo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBiIdo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBiIdo.Location = New System.Drawing.Point(870, 536)
        Me.lblBiIdo.Name = "lblBiIdo"
        Me.lblBiIdo.Size = New System.Drawing.Size(135, 33)
        Me.lblBiIdo.TabIndex = 392
        Me.lblBiIdo.Text = "ＢＩ　　　　"
        Me.lblBiIdo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdFaiIdo
        '
        Me.cmdFaiIdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdFaiIdo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdFaiIdo.Location = New System.Drawing.Point(870, 581)
        Me.cmdFaiIdo.Name = "cmdFaiIdo"
        Me.cmdFaiIdo.Size = New System.Drawing.Size(135, 38)
        Me.cmdFaiIdo.TabIndex = 393
        Me.cmdFaiIdo.TabStop = False
        Me.cmdFaiIdo.Text = "ＦＡＩへ移動"
        Me.cmdFaiIdo.UseVisualStyleBackColor = False
        '
        'cmdSdlIdo
        '
        Me.cmdSdlIdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSdlIdo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSdlIdo.Location = New System.Drawing.Point(870, 628)
        Me.cmdSdlIdo.Name = "cmdSdlIdo"
        Me.cmdSdlIdo.Size = New System.Drawing.Size(135, 38)
        Me.cmdSdlIdo.TabIndex = 394
        Me.cmdSdlIdo.TabStop = False
        Me.cmdSdlIdo.Text = "ＳＤＬへ移動"
        Me.cmdSdlIdo.UseVisualStyleBackColor = False
        '
        'lblKanjaStart
        '
        Me.lblKanjaStart.AutoSize = True
        Me.lblKanjaStart.Location = New System.Drawing.Point(401, 37)
        Me.lblKanjaStart.Name = "lblKanjaStart"
        Me.lblKanjaStart.Size = New System.Drawing.Size(565, 24)
        Me.lblKanjaStart.TabIndex = 395
        Me.lblKanjaStart.Text = "[新規]の場合：調査年月日(初期値として当日が自動表示)、患者ＩＤを入力し、「入力開始」ボタンをクリックして下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[変更・削除]の場合：調査年、患者ＩＤ、枝番を入力し、「" & _
            "入力開始」ボタンをクリックして下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(564, 70)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 396
        Me.Label13.Text = "枝番"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(252, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 397
        Me.Label14.Text = "調査年"
        '
        'ucdBirthYmd
        '
        Me.ucdBirthYmd.BackColor = System.Drawing.SystemColors.Control
        Me.ucdBirthYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucdBirthYmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucdBirthYmd.Location = New System.Drawing.Point(351, 120)
        Me.ucdBirthYmd.Mask = "0000/00/00"
        Me.ucdBirthYmd.Name = "ucdBirthYmd"
        Me.ucdBirthYmd.ReadOnly = True
        Me.ucdBirthYmd.Size = New System.Drawing.Size(90, 23)
        Me.ucdBirthYmd.TabIndex = 324
        Me.ucdBirthYmd.TabStop = False
        Me.ucdBirthYmd.Tag = "CL"
        Me.ucdBirthYmd.ucBeep = False
        Me.ucdBirthYmd.ucFocusColor = System.Drawing.Color.Empty
        Me.ucdBirthYmd.ucFocusFontStyleBold = False
        Me.ucdBirthYmd.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.ucdBirthYmd.ValidatingType = GetType(Date)
        '
        'ucnNenrei
        '
        Me.ucnNenrei.BackColor = System.Drawing.SystemColors.Control
        Me.ucnNenrei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucnNenrei.Location = New System.Drawing.Point(517, 120)
        Me.ucnNenrei.Name = "ucnNenrei"
        Me.ucnNenrei.ReadOnly = True
        Me.ucnNenrei.Size = New System.Drawing.Size(37, 23)
        Me.ucnNenrei.TabIndex = 326
        Me.ucnNenrei.TabStop = False
        Me.ucnNenrei.Tag = "CL"
        Me.ucnNenrei.Text = "0"
        Me.ucnNenrei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ucnNenrei.ucBeep = False
        Me.ucnNenrei.ucComma = False
        Me.ucnNenrei.ucEmptToZero = True
        Me.ucnNenrei.ucFocusColor = System.Drawing.SystemColors.Control
        Me.ucnNenrei.ucFocusFontStyleBold = False
        Me.ucnNenrei.ucMax値 = CType(200, Long)
        Me.ucnNenrei.ucMin値 = CType(0, Long)
        Me.ucnNenrei.ucReadOnlyColor = System.Drawing.SystemColors.Control
        '
        'uctKanjaId
        '
        Me.uctKanjaId.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaId.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.uctKanjaId.Location = New System.Drawing.Point(502, 67)
        Me.uctKanjaId.MaxLength = 6
        Me.uctKanjaId.Name = "uctKanjaId"
        Me.uctKanjaId.Size = New System.Drawing.Size(56, 23)
        Me.uctKanjaId.TabIndex = 319
        Me.uctKanjaId.TabStop = False
        Me.uctKanjaId.Tag = "CL"
        Me.uctKanjaId.ucAlphaB = True
        Me.uctKanjaId.ucAlphaS = True
        Me.uctKanjaId.ucBeep = False
        Me.uctKanjaId.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaId.ucFocusFontStyleBold = False
        Me.uctKanjaId.ucKana = False
        Me.uctKanjaId.FullWidthAllowed = False
        Me.uctKanjaId.ucKigou = "-"
        Me.uctKanjaId.ucMaxLengthB = True
        Me.uctKanjaId.ucNum = True
        Me.uctKanjaId.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaId.ucZeroFill = False
        '
        'ucdChosaYmd
        '
        Me.ucdChosaYmd.BackColor = System.Drawing.SystemColors.Window
        Me.ucdChosaYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucdChosaYmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucdChosaYmd.Location = New System.Drawing.Point(147, 67)
        Me.ucdChosaYmd.Mask = "0000/00/00"
        Me.ucdChosaYmd.Name = "ucdChosaYmd"
        Me.ucdChosaYmd.Size = New System.Drawing.Size(90, 23)
        Me.ucdChosaYmd.TabIndex = 353
        Me.ucdChosaYmd.TabStop = False
        Me.ucdChosaYmd.Tag = "CL"
        Me.ucdChosaYmd.ucBeep = False
        Me.ucdChosaYmd.ucFocusColor = System.Drawing.Color.Empty
        Me.ucdChosaYmd.ucFocusFontStyleBold = False
        Me.ucdChosaYmd.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.ucdChosaYmd.ValidatingType = GetType(Date)
        '
        'uctChosaNen
        '
        Me.uctChosaNen.BackColor = System.Drawing.SystemColors.Window
        Me.uctChosaNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctChosaNen.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.uctChosaNen.Location = New System.Drawing.Point(311, 67)
        Me.uctChosaNen.MaxLength = 4
        Me.uctChosaNen.Name = "uctChosaNen"
        Me.uctChosaNen.Size = New System.Drawing.Size(38, 23)
        Me.uctChosaNen.TabIndex = 356
        Me.uctChosaNen.TabStop = False
        Me.uctChosaNen.Tag = "CL"
        Me.uctChosaNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uctChosaNen.ucAlphaB = False
        Me.uctChosaNen.ucAlphaS = False
        Me.uctChosaNen.ucBeep = False
        Me.uctChosaNen.ucFocusColor = System.Drawing.Color.Empty
        Me.uctChosaNen.ucFocusFontStyleBold = False
        Me.uctChosaNen.ucKana = False
        Me.uctChosaNen.FullWidthAllowed = False
        Me.uctChosaNen.ucKigou = Nothing
        Me.uctChosaNen.ucMaxLengthB = True
        Me.uctChosaNen.ucNum = True
        Me.uctChosaNen.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctChosaNen.ucZeroFill = False
        '
        'ucnEdaNo
        '
        Me.ucnEdaNo.BackColor = System.Drawing.SystemColors.Window
        Me.ucnEdaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucnEdaNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucnEdaNo.Location = New System.Drawing.Point(607, 67)
        Me.ucnEdaNo.Name = "ucnEdaNo"
        Me.ucnEdaNo.Size = New System.Drawing.Size(37, 23)
        Me.ucnEdaNo.TabIndex = 367
        Me.ucnEdaNo.TabStop = False
        Me.ucnEdaNo.Tag = "CL"
        Me.ucnEdaNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ucnEdaNo.ucBeep = False
        Me.ucnEdaNo.ucComma = False
        Me.ucnEdaNo.ucEmptToZero = False
        Me.ucnEdaNo.ucFocusColor = System.Drawing.Color.Empty
        Me.ucnEdaNo.ucFocusFontStyleBold = False
        Me.ucnEdaNo.ucMax値 = CType(999, Long)
        Me.ucnEdaNo.ucMin値 = CType(0, Long)
        Me.ucnEdaNo.ucReadOnlyColor = System.Drawing.SystemColors.Control
        '
        'uctShogaimei
        '
        Me.uctShogaimei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctShogaimei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.uctShogaimei.Location = New System.Drawing.Point(148, 172)
        Me.uctShogaimei.MaxLength = 100
        Me.uctShogaimei.Name = "uctShogaimei"
        Me.uctShogaimei.Size = New System.Drawing.Size(808, 23)
        Me.uctShogaimei.TabIndex = 366
        Me.uctShogaimei.TabStop = False
        Me.uctShogaimei.Tag = "CL"
        Me.uctShogaimei.ucAlphaB = True
        Me.uctShogaimei.ucAlphaS = True
        Me.uctShogaimei.ucBeep = False
        Me.uctShogaimei.ucFocusColor = System.Drawing.Color.Empty
        Me.uctShogaimei.ucFocusFontStyleBold = False
        Me.uctShogaimei.ucKana = True
        Me.uctShogaimei.FullWidthAllowed = True
        Me.uctShogaimei.ucKigou = "-_'"
        Me.uctShogaimei.ucMaxLengthB = True
        Me.uctShogaimei.ucNum = True
        Me.uctShogaimei.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctShogaimei.ucZeroFill = False
        '
        'uctByomei
        '
        Me.uctByomei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctByomei.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.uctByomei.Location = New System.Drawing.Point(148, 148)
        Me.uctByomei.MaxLength = 100
        Me.uctByomei.Name = "uctByomei"
        Me.uctByomei.Size = New System.Drawing.Size(808, 23)
        Me.uctByomei.TabIndex = 365
        Me.uctByomei.TabStop = False
        Me.uctByomei.Tag = "CL"
        Me.uctByomei.ucAlphaB = True
        Me.uctByomei.ucAlphaS = True
        Me.uctByomei.ucBeep = False
        Me.uctByomei.ucFocusColor = System.Drawing.Color.Empty
        Me.uctByomei.ucFocusFontStyleBold = False
        Me.uctByomei.ucKana = True
        Me.uctByomei.FullWidthAllowed = True
        Me.uctByomei.ucKigou = "-_'"
        Me.uctByomei.ucMaxLengthB = True
        Me.uctByomei.ucNum = True
        Me.uctByomei.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctByomei.ucZeroFill = False
        '
        'ucHyokaInputf011
        '
        Me.ucHyokaInputf011.AutoScroll = True
        Me.ucHyokaInputf011.BackColor = System.Drawing.SystemColors.Control
        Me.ucHyokaInputf011.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ucHyokaInputf011.Location = New System.Drawing.Point(53, 418)
        Me.ucHyokaInputf011.Margin = New System.Windows.Forms.Padding(0)
        Me.ucHyokaInputf011.Name = "ucHyokaInputf011"
        Me.ucHyokaInputf011.Size = New System.Drawing.Size(814, 274)
        Me.ucHyokaInputf011.TabIndex = 357
        '
        'ucnEndNenrei
        '
        Me.ucnEndNenrei.BackColor = System.Drawing.SystemColors.Control
        Me.ucnEndNenrei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucnEndNenrei.Location = New System.Drawing.Point(281, 2)
        Me.ucnEndNenrei.Name = "ucnEndNenrei"
        Me.ucnEndNenrei.ReadOnly = True
        Me.ucnEndNenrei.Size = New System.Drawing.Size(37, 23)
        Me.ucnEndNenrei.TabIndex = 320
        Me.ucnEndNenrei.TabStop = False
        Me.ucnEndNenrei.Tag = "CL"
        Me.ucnEndNenrei.Text = "0"
        Me.ucnEndNenrei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ucnEndNenrei.ucBeep = False
        Me.ucnEndNenrei.ucComma = False
        Me.ucnEndNenrei.ucEmptToZero = True
        Me.ucnEndNenrei.ucFocusColor = System.Drawing.SystemColors.Control
        Me.ucnEndNenrei.ucFocusFontStyleBold = False
        Me.ucnEndNenrei.ucMax値 = CType(200, Long)
        Me.ucnEndNenrei.ucMin値 = CType(0, Long)
        Me.ucnEndNenrei.ucReadOnlyColor = System.Drawing.SystemColors.Control
        '
        'ucdEndYmd
        '
        Me.ucdEndYmd.BackColor = System.Drawing.SystemColors.Control
        Me.ucdEndYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ucdEndYmd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ucdEndYmd.Location = New System.Drawing.Point(91, 3)
        Me.ucdEndYmd.Mask = "0000/00/00"
        Me.ucdEndYmd.Name = "ucdEndYmd"
        Me.ucdEndYmd.ReadOnly = True
        Me.ucdEndYmd.Size = New System.Drawing.Size(90, 23)
        Me.ucdEndYmd.TabIndex = 318
        Me.ucdEndYmd.TabStop = False
        Me.ucdEndYmd.Tag = "CL"
        Me.ucdEndYmd.ucBeep = False
        Me.ucdEndYmd.ucFocusColor = System.Drawing.Color.Empty
        Me.ucdEndYmd.ucFocusFontStyleBold = False
        Me.ucdEndYmd.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.ucdEndYmd.ValidatingType = GetType(Date)
        '
        'uctKanjaKana
        '
        Me.uctKanjaKana.BackColor = System.Drawing.SystemColors.Control
        Me.uctKanjaKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.uctKanjaKana.Location = New System.Drawing.Point(639, 92)
        Me.uctKanjaKana.MaxLength = 30
        Me.uctKanjaKana.Name = "uctKanjaKana"
        Me.uctKanjaKana.ReadOnly = True
        Me.uctKanjaKana.Size = New System.Drawing.Size(252, 23)
        Me.uctKanjaKana.TabIndex = 331
        Me.uctKanjaKana.TabStop = False
        Me.uctKanjaKana.Tag = "CL"
        Me.uctKanjaKana.ucAlphaB = True
        Me.uctKanjaKana.ucAlphaS = False
        Me.uctKanjaKana.ucBeep = False
        Me.uctKanjaKana.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaKana.ucFocusFontStyleBold = False
        Me.uctKanjaKana.ucKana = True
        Me.uctKanjaKana.FullWidthAllowed = False
        Me.uctKanjaKana.ucKigou = "-(),."
        Me.uctKanjaKana.ucMaxLengthB = True
        Me.uctKanjaKana.ucNum = True
        Me.uctKanjaKana.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaKana.ucZeroFill = False
        '
        'uctKanjaNm
        '
        Me.uctKanjaNm.BackColor = System.Drawing.SystemColors.Control
        Me.uctKanjaNm.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaNm.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.uctKanjaNm.Location = New System.Drawing.Point(148, 92)
        Me.uctKanjaNm.MaxLength = 50
        Me.uctKanjaNm.Name = "uctKanjaNm"
        Me.uctKanjaNm.ReadOnly = True
        Me.uctKanjaNm.Size = New System.Drawing.Size(412, 23)
        Me.uctKanjaNm.TabIndex = 322
        Me.uctKanjaNm.TabStop = False
        Me.uctKanjaNm.Tag = "CL"
        Me.uctKanjaNm.ucAlphaB = True
        Me.uctKanjaNm.ucAlphaS = True
        Me.uctKanjaNm.ucBeep = False
        Me.uctKanjaNm.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaNm.ucFocusFontStyleBold = False
        Me.uctKanjaNm.ucKana = True
        Me.uctKanjaNm.FullWidthAllowed = True
        Me.uctKanjaNm.ucKigou = "-_'"
        Me.uctKanjaNm.ucMaxLengthB = True
        Me.uctKanjaNm.ucNum = True
        Me.uctKanjaNm.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaNm.ucZeroFill = False
        '
        'HyokaInputf01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1017, 696)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblKanjaStart)
        Me.Controls.Add(Me.cmdSdlIdo)
        Me.Controls.Add(Me.cmdFaiIdo)
        Me.Controls.Add(Me.lblBiIdo)
        Me.Controls.Add(Me.cmdQNext)
        Me.Controls.Add(Me.cmdKanjaStart)
        Me.Controls.Add(Me.lblShori)
        Me.Controls.Add(Me.tlpCmdQ)
        Me.Controls.Add(Me.ucdBirthYmd)
        Me.Controls.Add(Me.ucnNenrei)
        Me.Controls.Add(Me.uctKanjaId)
        Me.Controls.Add(Me.ucdChosaYmd)
        Me.Controls.Add(Me.uctChosaNen)
        Me.Controls.Add(Me.ucnEdaNo)
        Me.Controls.Add(Me.uctShogaimei)
        Me.Controls.Add(Me.uctByomei)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tlpQPoint)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ucHyokaInputf011)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.pnlEnd)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.uctKanjaKana)
        Me.Controls.Add(Me.pnlSeibetsu)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.uctKanjaNm)
        Me.Controls.Add(Me.cmdKanjaIdSel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbaMenu)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Name = "HyokaInputf01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "日常生活動作の自己評価入力(BI)"
        Me.pnlEnd.ResumeLayout(False)
        Me.pnlEnd.PerformLayout()
        Me.pnlSeibetsu.ResumeLayout(False)
        Me.pnlSeibetsu.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tlpHyojunM.ResumeLayout(False)
        Me.tlpHyojun1.ResumeLayout(False)
        Me.tlpHyojun2.ResumeLayout(False)
        Me.tlpHyojunG.ResumeLayout(False)
        Me.tlpQPoint.ResumeLayout(False)
        Me.tlpCmdQ.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
