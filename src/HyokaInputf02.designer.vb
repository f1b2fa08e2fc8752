Partial Class HyokaInputf02
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HyokaInputf02))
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
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.tlpHyojun4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label40 = New System.Windows.Forms.Label
        Me.StandardLabel4 = New System.Windows.Forms.Label
        Me.StandardHighLabel4 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.tlpHyojun3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label30 = New System.Windows.Forms.Label
        Me.StandardLabel3 = New System.Windows.Forms.Label
        Me.StandardHighLabel3 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.lblP5 = New System.Windows.Forms.Label
        Me.lblP4 = New System.Windows.Forms.Label
        Me.lblP3 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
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
        Me.tlpHyojun2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label26 = New System.Windows.Forms.Label
        Me.StandardLabel2 = New System.Windows.Forms.Label
        Me.StandardHighLabel2 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblPG = New System.Windows.Forms.Label
        Me.tlpHyojunG = New System.Windows.Forms.TableLayoutPanel
        Me.Label39 = New System.Windows.Forms.Label
        Me.StandardLabelGroup = New System.Windows.Forms.Label
        Me.StandardHighLabelGroup = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.tlpHyojun5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label44 = New System.Windows.Forms.Label
        Me.StandardLabel5 = New System.Windows.Forms.Label
        Me.StandardHighLabel5 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.tlpQPoint = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ010 = New System.Windows.Forms.Label
        Me.lblQ060 = New System.Windows.Forms.Label
        Me.lblQ070 = New System.Windows.Forms.Label
        Me.lblQ080 = New System.Windows.Forms.Label
        Me.lblQ050 = New System.Windows.Forms.Label
        Me.lblQ020 = New System.Windows.Forms.Label
        Me.lblQ030 = New System.Windows.Forms.Label
        Me.lblQ040 = New System.Windows.Forms.Label
        Me.lblQ130 = New System.Windows.Forms.Label
        Me.lblQ140 = New System.Windows.Forms.Label
        Me.lblQ150 = New System.Windows.Forms.Label
        Me.lblQ120 = New System.Windows.Forms.Label
        Me.lblQ090 = New System.Windows.Forms.Label
        Me.lblQ100 = New System.Windows.Forms.Label
        Me.lblQ110 = New System.Windows.Forms.Label
        Me.lblM010 = New System.Windows.Forms.Label
        Me.lblM020 = New System.Windows.Forms.Label
        Me.lblM030 = New System.Windows.Forms.Label
        Me.lblM040 = New System.Windows.Forms.Label
        Me.lblM050 = New System.Windows.Forms.Label
        Me.lblM060 = New System.Windows.Forms.Label
        Me.lblM070 = New System.Windows.Forms.Label
        Me.lblM080 = New System.Windows.Forms.Label
        Me.lblM090 = New System.Windows.Forms.Label
        Me.lblM100 = New System.Windows.Forms.Label
        Me.lblM110 = New System.Windows.Forms.Label
        Me.lblM120 = New System.Windows.Forms.Label
        Me.lblM130 = New System.Windows.Forms.Label
        Me.lblM140 = New System.Windows.Forms.Label
        Me.lblM150 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmdQ010 = New System.Windows.Forms.Button
        Me.cmdQ020 = New System.Windows.Forms.Button
        Me.cmdQ030 = New System.Windows.Forms.Button
        Me.cmdQ040 = New System.Windows.Forms.Button
        Me.cmdQ050 = New System.Windows.Forms.Button
        Me.cmdQ060 = New System.Windows.Forms.Button
        Me.cmdQ070 = New System.Windows.Forms.Button
        Me.cmdQ140 = New System.Windows.Forms.Button
        Me.cmdQ130 = New System.Windows.Forms.Button
        Me.cmdQ120 = New System.Windows.Forms.Button
        Me.cmdQ110 = New System.Windows.Forms.Button
        Me.cmdQ100 = New System.Windows.Forms.Button
        Me.cmdQ090 = New System.Windows.Forms.Button
        Me.cmdQ080 = New System.Windows.Forms.Button
        Me.cmdQ150 = New System.Windows.Forms.Button
        Me.tlpCmdQ = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblShori = New System.Windows.Forms.Label
        Me.cmdKanjaStart = New System.Windows.Forms.Button
        Me.cmdQNext = New System.Windows.Forms.Button
        Me.cmdSdlIdo = New System.Windows.Forms.Button
        Me.cmdBiIdo = New System.Windows.Forms.Button
        Me.lblFaiIdo = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblKanjaStart = New System.Windows.Forms.Label
        Me.ucHyokaInputf021 = New ShogaiHyoka.HyokaInputf021
        Me.ucdBirthYmd = New ShogaiHyoka.UserCtrl.DateTextBox
        Me.ucnNenrei = New ShogaiHyoka.UserCtrl.NumericTextBox
        Me.uctKanjaId = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.ucdChosaYmd = New ShogaiHyoka.UserCtrl.DateTextBox
        Me.uctChosaNen = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.ucnEdaNo = New ShogaiHyoka.UserCtrl.NumericTextBox
        Me.uctShogaimei = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.uctByomei = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.ucnEndNenrei = New ShogaiHyoka.UserCtrl.NumericTextBox
        Me.ucdEndYmd = New ShogaiHyoka.UserCtrl.DateTextBox
        Me.uctKanjaKana = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.uctKanjaNm = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.pnlEnd.SuspendLayout()
        Me.pnlSeibetsu.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpHyojun4.SuspendLayout()
        Me.tlpHyojun3.SuspendLayout()
        Me.tlpHyojunM.SuspendLayout()
        Me.tlpHyojun1.SuspendLayout()
        Me.tlpHyojun2.SuspendLayout()
        Me.tlpHyojunG.SuspendLayout()
        Me.tlpHyojun5.SuspendLayout()
        Me.tlpQPoint.SuspendLayout()
        Me.tlpCmdQ.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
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
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojun4, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojun3, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblP5, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblP4, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblP3, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojunM, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojun1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblP1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblP2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojun2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPG, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojunG, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tlpHyojun5, 5, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(54, 197)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(903, 85)
        Me.TableLayoutPanel1.TabIndex = 359
        '
        'tlpHyojun4
        '
        Me.tlpHyojun4.ColumnCount = 4
        Me.tlpHyojun4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHyojun4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHyojun4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpHyojun4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpHyojun4.Controls.Add(Me.Label40, 3, 0)
        Me.tlpHyojun4.Controls.Add(Me.StandardLabel4, 0, 0)
        Me.tlpHyojun4.Controls.Add(Me.StandardHighLabel4, 2, 0)
        Me.tlpHyojun4.Controls.Add(Me.Label43, 1, 0)
        Me.tlpHyojun4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHyojun4.Location = New System.Drawing.Point(561, 59)
        Me.tlpHyojun4.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojun4.Name = "tlpHyojun4"
        Me.tlpHyojun4.RowCount = 1
        Me.tlpHyojun4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHyojun4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpHyojun4.Size = New System.Drawing.Size(111, 25)
        Me.tlpHyojun4.TabIndex = 19
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.MistyRose
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(88, 0)
        Me.Label40.Margin = New System.Windows.Forms.Padding(0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(23, 25)
        Me.Label40.TabIndex = 370
        Me.Label40.Text = ")"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardLabel4
        '
        Me.StandardLabel4.BackColor = System.Drawing.Color.MistyRose
        Me.StandardLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardLabel4.Location = New System.Drawing.Point(0, 0)
        Me.StandardLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardLabel4.Name = "lblH4"
        Me.StandardLabel4.Size = New System.Drawing.Size(44, 25)
        Me.StandardLabel4.TabIndex = 365
        Me.StandardLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabel4
        '
        Me.StandardHighLabel4.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabel4.Location = New System.Drawing.Point(55, 0)
        Me.StandardHighLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabel4.Name = "lblHH4"
        Me.StandardHighLabel4.Size = New System.Drawing.Size(33, 25)
        Me.StandardHighLabel4.TabIndex = 369
        Me.StandardHighLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.MistyRose
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(44, 0)
        Me.Label43.Margin = New System.Windows.Forms.Padding(0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(11, 25)
        Me.Label43.TabIndex = 368
        Me.Label43.Text = "("
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpHyojun3
        '
        Me.tlpHyojun3.ColumnCount = 4
        Me.tlpHyojun3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHyojun3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHyojun3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpHyojun3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpHyojun3.Controls.Add(Me.Label30, 3, 0)
        Me.tlpHyojun3.Controls.Add(Me.StandardLabel3, 0, 0)
        Me.tlpHyojun3.Controls.Add(Me.StandardHighLabel3, 2, 0)
        Me.tlpHyojun3.Controls.Add(Me.Label34, 1, 0)
        Me.tlpHyojun3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHyojun3.Location = New System.Drawing.Point(449, 59)
        Me.tlpHyojun3.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojun3.Name = "tlpHyojun3"
        Me.tlpHyojun3.RowCount = 1
        Me.tlpHyojun3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHyojun3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpHyojun3.Size = New System.Drawing.Size(111, 25)
        Me.tlpHyojun3.TabIndex = 18
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.MistyRose
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(88, 0)
        Me.Label30.Margin = New System.Windows.Forms.Padding(0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 25)
        Me.Label30.TabIndex = 370
        Me.Label30.Text = ")"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardLabel3
        '
        Me.StandardLabel3.BackColor = System.Drawing.Color.MistyRose
        Me.StandardLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardLabel3.Location = New System.Drawing.Point(0, 0)
        Me.StandardLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardLabel3.Name = "lblH3"
        Me.StandardLabel3.Size = New System.Drawing.Size(44, 25)
        Me.StandardLabel3.TabIndex = 365
        Me.StandardLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabel3
        '
        Me.StandardHighLabel3.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabel3.Location = New System.Drawing.Point(55, 0)
        Me.StandardHighLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabel3.Name = "lblHH3"
        Me.StandardHighLabel3.Size = New System.Drawing.Size(33, 25)
        Me.StandardHighLabel3.TabIndex = 369
        Me.StandardHighLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.MistyRose
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(44, 0)
        Me.Label34.Margin = New System.Windows.Forms.Padding(0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(11, 25)
        Me.Label34.TabIndex = 368
        Me.Label34.Text = "("
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP5
        '
        Me.lblP5.BackColor = System.Drawing.SystemColors.Window
        Me.lblP5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblP5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP5.Location = New System.Drawing.Point(673, 34)
        Me.lblP5.Margin = New System.Windows.Forms.Padding(0)
        Me.lblP5.Name = "lblP5"
        Me.lblP5.Size = New System.Drawing.Size(111, 24)
        Me.lblP5.TabIndex = 17
        Me.lblP5.Text = "0"
        Me.lblP5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP4
        '
        Me.lblP4.BackColor = System.Drawing.SystemColors.Window
        Me.lblP4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblP4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP4.Location = New System.Drawing.Point(561, 34)
        Me.lblP4.Margin = New System.Windows.Forms.Padding(0)
        Me.lblP4.Name = "lblP4"
        Me.lblP4.Size = New System.Drawing.Size(111, 24)
        Me.lblP4.TabIndex = 16
        Me.lblP4.Text = "0"
        Me.lblP4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP3
        '
        Me.lblP3.BackColor = System.Drawing.SystemColors.Window
        Me.lblP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblP3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP3.Location = New System.Drawing.Point(449, 34)
        Me.lblP3.Margin = New System.Windows.Forms.Padding(0)
        Me.lblP3.Name = "lblP3"
        Me.lblP3.Size = New System.Drawing.Size(111, 24)
        Me.lblP3.TabIndex = 15
        Me.lblP3.Text = "0"
        Me.lblP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(1, 34)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(223, 24)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "当人の領域値"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(1, 1)
        Me.Label21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(223, 32)
        Me.Label21.TabIndex = 3
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(225, 1)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(111, 32)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "屋内家事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 15]"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(337, 1)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(111, 32)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "屋外家事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 9]"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpHyojunM.Size = New System.Drawing.Size(223, 25)
        Me.tlpHyojunM.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(127, 0)
        Me.Label24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 25)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "(標準偏差)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(127, 25)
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
        Me.tlpHyojun1.Location = New System.Drawing.Point(225, 59)
        Me.tlpHyojun1.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojun1.Name = "tlpHyojun1"
        Me.tlpHyojun1.RowCount = 1
        Me.tlpHyojun1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHyojun1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpHyojun1.Size = New System.Drawing.Size(111, 25)
        Me.tlpHyojun1.TabIndex = 6
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.MistyRose
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(88, 0)
        Me.Label35.Margin = New System.Windows.Forms.Padding(0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 25)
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
        Me.StandardLabel1.Size = New System.Drawing.Size(44, 25)
        Me.StandardLabel1.TabIndex = 364
        Me.StandardLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.MistyRose
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(44, 0)
        Me.Label27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(11, 25)
        Me.Label27.TabIndex = 363
        Me.Label27.Text = "("
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabel1
        '
        Me.StandardHighLabel1.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabel1.Location = New System.Drawing.Point(55, 0)
        Me.StandardHighLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabel1.Name = "lblHH1"
        Me.StandardHighLabel1.Size = New System.Drawing.Size(33, 25)
        Me.StandardHighLabel1.TabIndex = 365
        Me.StandardHighLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP1
        '
        Me.lblP1.BackColor = System.Drawing.SystemColors.Window
        Me.lblP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblP1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP1.Location = New System.Drawing.Point(225, 34)
        Me.lblP1.Margin = New System.Windows.Forms.Padding(0)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(111, 24)
        Me.lblP1.TabIndex = 7
        Me.lblP1.Text = "0"
        Me.lblP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblP2
        '
        Me.lblP2.BackColor = System.Drawing.SystemColors.Window
        Me.lblP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblP2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblP2.Location = New System.Drawing.Point(337, 34)
        Me.lblP2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblP2.Name = "lblP2"
        Me.lblP2.Size = New System.Drawing.Size(111, 24)
        Me.lblP2.TabIndex = 8
        Me.lblP2.Text = "0"
        Me.lblP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpHyojun2.Location = New System.Drawing.Point(337, 59)
        Me.tlpHyojun2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojun2.Name = "tlpHyojun2"
        Me.tlpHyojun2.RowCount = 1
        Me.tlpHyojun2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHyojun2.Size = New System.Drawing.Size(111, 25)
        Me.tlpHyojun2.TabIndex = 10
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.MistyRose
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(88, 0)
        Me.Label26.Margin = New System.Windows.Forms.Padding(0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 25)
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
        Me.StandardLabel2.Size = New System.Drawing.Size(44, 25)
        Me.StandardLabel2.TabIndex = 364
        Me.StandardLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabel2
        '
        Me.StandardHighLabel2.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabel2.Location = New System.Drawing.Point(55, 0)
        Me.StandardHighLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabel2.Name = "lblHH2"
        Me.StandardHighLabel2.Size = New System.Drawing.Size(33, 25)
        Me.StandardHighLabel2.TabIndex = 365
        Me.StandardHighLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.MistyRose
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(44, 0)
        Me.Label33.Margin = New System.Windows.Forms.Padding(0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(11, 25)
        Me.Label33.TabIndex = 363
        Me.Label33.Text = "("
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(785, 1)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 32)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "合計点" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 45]"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(449, 1)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 32)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "戸外活動" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 12]"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(561, 1)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 32)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "趣" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "味" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 6]"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(673, 1)
        Me.Label15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 32)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "仕" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & "事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[0 - 3]"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPG
        '
        Me.lblPG.BackColor = System.Drawing.SystemColors.Window
        Me.lblPG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPG.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPG.Location = New System.Drawing.Point(785, 34)
        Me.lblPG.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPG.Name = "lblPG"
        Me.lblPG.Size = New System.Drawing.Size(117, 24)
        Me.lblPG.TabIndex = 9
        Me.lblPG.Text = "0"
        Me.lblPG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpHyojunG.Location = New System.Drawing.Point(785, 59)
        Me.tlpHyojunG.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojunG.Name = "tlpHyojunG"
        Me.tlpHyojunG.RowCount = 1
        Me.tlpHyojunG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHyojunG.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpHyojunG.Size = New System.Drawing.Size(117, 25)
        Me.tlpHyojunG.TabIndex = 11
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.MistyRose
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(92, 0)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(25, 25)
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
        Me.StandardLabelGroup.Size = New System.Drawing.Size(46, 25)
        Me.StandardLabelGroup.TabIndex = 365
        Me.StandardLabelGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabelGroup
        '
        Me.StandardHighLabelGroup.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabelGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabelGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabelGroup.Location = New System.Drawing.Point(57, 0)
        Me.StandardHighLabelGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabelGroup.Name = "lblHHG"
        Me.StandardHighLabelGroup.Size = New System.Drawing.Size(35, 25)
        Me.StandardHighLabelGroup.TabIndex = 369
        Me.StandardHighLabelGroup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.MistyRose
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(46, 0)
        Me.Label37.Margin = New System.Windows.Forms.Padding(0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(11, 25)
        Me.Label37.TabIndex = 368
        Me.Label37.Text = "("
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpHyojun5
        '
        Me.tlpHyojun5.ColumnCount = 4
        Me.tlpHyojun5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpHyojun5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpHyojun5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpHyojun5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpHyojun5.Controls.Add(Me.Label44, 3, 0)
        Me.tlpHyojun5.Controls.Add(Me.StandardLabel5, 0, 0)
        Me.tlpHyojun5.Controls.Add(Me.StandardHighLabel5, 2, 0)
        Me.tlpHyojun5.Controls.Add(Me.Label49, 1, 0)
        Me.tlpHyojun5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHyojun5.Location = New System.Drawing.Point(673, 59)
        Me.tlpHyojun5.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpHyojun5.Name = "tlpHyojun5"
        Me.tlpHyojun5.RowCount = 1
        Me.tlpHyojun5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHyojun5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpHyojun5.Size = New System.Drawing.Size(111, 25)
        Me.tlpHyojun5.TabIndex = 20
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.MistyRose
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(88, 0)
        Me.Label44.Margin = New System.Windows.Forms.Padding(0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(23, 25)
        Me.Label44.TabIndex = 370
        Me.Label44.Text = ")"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardLabel5
        '
        Me.StandardLabel5.BackColor = System.Drawing.Color.MistyRose
        Me.StandardLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardLabel5.Location = New System.Drawing.Point(0, 0)
        Me.StandardLabel5.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardLabel5.Name = "lblH5"
        Me.StandardLabel5.Size = New System.Drawing.Size(44, 25)
        Me.StandardLabel5.TabIndex = 365
        Me.StandardLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StandardHighLabel5
        '
        Me.StandardHighLabel5.BackColor = System.Drawing.Color.MistyRose
        Me.StandardHighLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StandardHighLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StandardHighLabel5.Location = New System.Drawing.Point(55, 0)
        Me.StandardHighLabel5.Margin = New System.Windows.Forms.Padding(0)
        Me.StandardHighLabel5.Name = "lblHH5"
        Me.StandardHighLabel5.Size = New System.Drawing.Size(33, 25)
        Me.StandardHighLabel5.TabIndex = 369
        Me.StandardHighLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.MistyRose
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(44, 0)
        Me.Label49.Margin = New System.Windows.Forms.Padding(0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(11, 25)
        Me.Label49.TabIndex = 368
        Me.Label49.Text = "("
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpQPoint.Controls.Add(Me.lblQ010, 0, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ060, 5, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ070, 6, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ080, 7, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ050, 4, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ020, 1, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ030, 2, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ040, 3, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ130, 12, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ140, 13, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ150, 14, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ120, 11, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ090, 8, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ100, 9, 1)
        Me.tlpQPoint.Controls.Add(Me.lblQ110, 10, 1)
        Me.tlpQPoint.Controls.Add(Me.lblM010, 0, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM020, 1, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM030, 2, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM040, 3, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM050, 4, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM060, 5, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM070, 6, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM080, 7, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM090, 8, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM100, 9, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM110, 10, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM120, 11, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM130, 12, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM140, 13, 0)
        Me.tlpQPoint.Controls.Add(Me.lblM150, 14, 0)
        Me.tlpQPoint.Location = New System.Drawing.Point(54, 338)
        Me.tlpQPoint.Name = "tlpQPoint"
        Me.tlpQPoint.RowCount = 2
        Me.tlpQPoint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpQPoint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpQPoint.Size = New System.Drawing.Size(903, 41)
        Me.tlpQPoint.TabIndex = 360
        '
        'lblQ010
        '
        Me.lblQ010.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ010.Location = New System.Drawing.Point(1, 21)
        Me.lblQ010.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ010.Name = "lblQ010"
        Me.lblQ010.Size = New System.Drawing.Size(59, 19)
        Me.lblQ010.TabIndex = 37
        Me.lblQ010.Tag = "CL"
        Me.lblQ010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ060
        '
        Me.lblQ060.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ060.Location = New System.Drawing.Point(301, 21)
        Me.lblQ060.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ060.Name = "lblQ060"
        Me.lblQ060.Size = New System.Drawing.Size(59, 19)
        Me.lblQ060.TabIndex = 36
        Me.lblQ060.Tag = "CL"
        Me.lblQ060.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ070
        '
        Me.lblQ070.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ070.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ070.Location = New System.Drawing.Point(361, 21)
        Me.lblQ070.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ070.Name = "lblQ070"
        Me.lblQ070.Size = New System.Drawing.Size(59, 19)
        Me.lblQ070.TabIndex = 35
        Me.lblQ070.Tag = "CL"
        Me.lblQ070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ080
        '
        Me.lblQ080.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ080.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ080.Location = New System.Drawing.Point(421, 21)
        Me.lblQ080.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ080.Name = "lblQ080"
        Me.lblQ080.Size = New System.Drawing.Size(59, 19)
        Me.lblQ080.TabIndex = 34
        Me.lblQ080.Tag = "CL"
        Me.lblQ080.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ050
        '
        Me.lblQ050.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ050.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ050.Location = New System.Drawing.Point(241, 21)
        Me.lblQ050.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ050.Name = "lblQ050"
        Me.lblQ050.Size = New System.Drawing.Size(59, 19)
        Me.lblQ050.TabIndex = 33
        Me.lblQ050.Tag = "CL"
        Me.lblQ050.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ020
        '
        Me.lblQ020.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ020.Location = New System.Drawing.Point(61, 21)
        Me.lblQ020.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ020.Name = "lblQ020"
        Me.lblQ020.Size = New System.Drawing.Size(59, 19)
        Me.lblQ020.TabIndex = 32
        Me.lblQ020.Tag = "CL"
        Me.lblQ020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ030
        '
        Me.lblQ030.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ030.Location = New System.Drawing.Point(121, 21)
        Me.lblQ030.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ030.Name = "lblQ030"
        Me.lblQ030.Size = New System.Drawing.Size(59, 19)
        Me.lblQ030.TabIndex = 31
        Me.lblQ030.Tag = "CL"
        Me.lblQ030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ040
        '
        Me.lblQ040.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ040.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ040.Location = New System.Drawing.Point(181, 21)
        Me.lblQ040.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ040.Name = "lblQ040"
        Me.lblQ040.Size = New System.Drawing.Size(59, 19)
        Me.lblQ040.TabIndex = 30
        Me.lblQ040.Tag = "CL"
        Me.lblQ040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ130
        '
        Me.lblQ130.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ130.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ130.Location = New System.Drawing.Point(721, 21)
        Me.lblQ130.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ130.Name = "lblQ130"
        Me.lblQ130.Size = New System.Drawing.Size(59, 19)
        Me.lblQ130.TabIndex = 29
        Me.lblQ130.Tag = "CL"
        Me.lblQ130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ140
        '
        Me.lblQ140.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ140.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ140.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ140.Location = New System.Drawing.Point(781, 21)
        Me.lblQ140.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ140.Name = "lblQ140"
        Me.lblQ140.Size = New System.Drawing.Size(59, 19)
        Me.lblQ140.TabIndex = 28
        Me.lblQ140.Tag = "CL"
        Me.lblQ140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ150
        '
        Me.lblQ150.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ150.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ150.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ150.Location = New System.Drawing.Point(841, 21)
        Me.lblQ150.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ150.Name = "lblQ150"
        Me.lblQ150.Size = New System.Drawing.Size(61, 19)
        Me.lblQ150.TabIndex = 27
        Me.lblQ150.Tag = "CL"
        Me.lblQ150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ120
        '
        Me.lblQ120.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ120.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ120.Location = New System.Drawing.Point(661, 21)
        Me.lblQ120.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ120.Name = "lblQ120"
        Me.lblQ120.Size = New System.Drawing.Size(59, 19)
        Me.lblQ120.TabIndex = 26
        Me.lblQ120.Tag = "CL"
        Me.lblQ120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ090
        '
        Me.lblQ090.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ090.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ090.Location = New System.Drawing.Point(481, 21)
        Me.lblQ090.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ090.Name = "lblQ090"
        Me.lblQ090.Size = New System.Drawing.Size(59, 19)
        Me.lblQ090.TabIndex = 25
        Me.lblQ090.Tag = "CL"
        Me.lblQ090.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ100
        '
        Me.lblQ100.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ100.Location = New System.Drawing.Point(541, 21)
        Me.lblQ100.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ100.Name = "lblQ100"
        Me.lblQ100.Size = New System.Drawing.Size(59, 19)
        Me.lblQ100.TabIndex = 24
        Me.lblQ100.Tag = "CL"
        Me.lblQ100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQ110
        '
        Me.lblQ110.BackColor = System.Drawing.SystemColors.Window
        Me.lblQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ110.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ110.Location = New System.Drawing.Point(601, 21)
        Me.lblQ110.Margin = New System.Windows.Forms.Padding(0)
        Me.lblQ110.Name = "lblQ110"
        Me.lblQ110.Size = New System.Drawing.Size(59, 19)
        Me.lblQ110.TabIndex = 23
        Me.lblQ110.Tag = "CL"
        Me.lblQ110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM010
        '
        Me.lblM010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM010.Location = New System.Drawing.Point(1, 1)
        Me.lblM010.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM010.Name = "lblM010"
        Me.lblM010.Size = New System.Drawing.Size(59, 19)
        Me.lblM010.TabIndex = 8
        Me.lblM010.Text = "Q1"
        Me.lblM010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM020
        '
        Me.lblM020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM020.Location = New System.Drawing.Point(61, 1)
        Me.lblM020.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM020.Name = "lblM020"
        Me.lblM020.Size = New System.Drawing.Size(59, 19)
        Me.lblM020.TabIndex = 9
        Me.lblM020.Text = "Q2"
        Me.lblM020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM030
        '
        Me.lblM030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM030.Location = New System.Drawing.Point(121, 1)
        Me.lblM030.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM030.Name = "lblM030"
        Me.lblM030.Size = New System.Drawing.Size(59, 19)
        Me.lblM030.TabIndex = 10
        Me.lblM030.Text = "Q3"
        Me.lblM030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM040
        '
        Me.lblM040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM040.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM040.Location = New System.Drawing.Point(181, 1)
        Me.lblM040.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM040.Name = "lblM040"
        Me.lblM040.Size = New System.Drawing.Size(59, 19)
        Me.lblM040.TabIndex = 11
        Me.lblM040.Text = "Q4"
        Me.lblM040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM050
        '
        Me.lblM050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM050.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM050.Location = New System.Drawing.Point(241, 1)
        Me.lblM050.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM050.Name = "lblM050"
        Me.lblM050.Size = New System.Drawing.Size(59, 19)
        Me.lblM050.TabIndex = 12
        Me.lblM050.Text = "Q5"
        Me.lblM050.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM060
        '
        Me.lblM060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM060.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM060.Location = New System.Drawing.Point(301, 1)
        Me.lblM060.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM060.Name = "lblM060"
        Me.lblM060.Size = New System.Drawing.Size(59, 19)
        Me.lblM060.TabIndex = 13
        Me.lblM060.Text = "Q6"
        Me.lblM060.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM070
        '
        Me.lblM070.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM070.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM070.Location = New System.Drawing.Point(361, 1)
        Me.lblM070.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM070.Name = "lblM070"
        Me.lblM070.Size = New System.Drawing.Size(59, 19)
        Me.lblM070.TabIndex = 14
        Me.lblM070.Text = "Q7"
        Me.lblM070.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM080
        '
        Me.lblM080.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM080.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM080.Location = New System.Drawing.Point(421, 1)
        Me.lblM080.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM080.Name = "lblM080"
        Me.lblM080.Size = New System.Drawing.Size(59, 19)
        Me.lblM080.TabIndex = 15
        Me.lblM080.Text = "Q8"
        Me.lblM080.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM090
        '
        Me.lblM090.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM090.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM090.Location = New System.Drawing.Point(481, 1)
        Me.lblM090.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM090.Name = "lblM090"
        Me.lblM090.Size = New System.Drawing.Size(59, 19)
        Me.lblM090.TabIndex = 16
        Me.lblM090.Text = "Q9"
        Me.lblM090.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM100
        '
        Me.lblM100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM100.Location = New System.Drawing.Point(541, 1)
        Me.lblM100.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM100.Name = "lblM100"
        Me.lblM100.Size = New System.Drawing.Size(59, 19)
        Me.lblM100.TabIndex = 17
        Me.lblM100.Text = "Q10"
        Me.lblM100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM110
        '
        Me.lblM110.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM110.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM110.Location = New System.Drawing.Point(601, 1)
        Me.lblM110.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM110.Name = "lblM110"
        Me.lblM110.Size = New System.Drawing.Size(59, 19)
        Me.lblM110.TabIndex = 18
        Me.lblM110.Text = "Q11"
        Me.lblM110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM120
        '
        Me.lblM120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM120.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM120.Location = New System.Drawing.Point(661, 1)
        Me.lblM120.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM120.Name = "lblM120"
        Me.lblM120.Size = New System.Drawing.Size(59, 19)
        Me.lblM120.TabIndex = 19
        Me.lblM120.Text = "Q12"
        Me.lblM120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM130
        '
        Me.lblM130.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM130.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM130.Location = New System.Drawing.Point(721, 1)
        Me.lblM130.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM130.Name = "lblM130"
        Me.lblM130.Size = New System.Drawing.Size(59, 19)
        Me.lblM130.TabIndex = 20
        Me.lblM130.Text = "Q13"
        Me.lblM130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM140
        '
        Me.lblM140.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM140.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM140.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM140.Location = New System.Drawing.Point(781, 1)
        Me.lblM140.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM140.Name = "lblM140"
        Me.lblM140.Size = New System.Drawing.Size(59, 19)
        Me.lblM140.TabIndex = 21
        Me.lblM140.Text = "Q14"
        Me.lblM140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblM150
        '
        Me.lblM150.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblM150.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblM150.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblM150.Location = New System.Drawing.Point(841, 1)
        Me.lblM150.Margin = New System.Windows.Forms.Padding(0)
        Me.lblM150.Name = "lblM150"
        Me.lblM150.Size = New System.Drawing.Size(61, 19)
        Me.lblM150.TabIndex = 22
        Me.lblM150.Text = "Q15"
        Me.lblM150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(50, 383)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(768, 19)
        Me.Label46.TabIndex = 361
        Me.Label46.Text = "最近３ヶ月間の生活を振り返り、最も近い回答をひとつ選んで下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.cmdQ010.Text = "Q1.食事・用意"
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
        Me.cmdQ020.Text = "Q2.食事･後片付け"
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
        Me.cmdQ030.Text = "Q3.洗濯"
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
        Me.cmdQ040.Text = "Q4.掃除・整頓"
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
        Me.cmdQ050.Text = "Q5.力仕事"
        Me.cmdQ050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ050.UseVisualStyleBackColor = True
        '
        'cmdQ060
        '
        Me.cmdQ060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ060.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ060.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQ060.Location = New System.Drawing.Point(560, 0)
        Me.cmdQ060.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ060.Name = "cmdQ060"
        Me.cmdQ060.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ060.TabIndex = 373
        Me.cmdQ060.TabStop = False
        Me.cmdQ060.Text = "Q6.買物"
        Me.cmdQ060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ060.UseVisualStyleBackColor = True
        '
        'cmdQ070
        '
        Me.cmdQ070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ070.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ070.Location = New System.Drawing.Point(672, 0)
        Me.cmdQ070.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ070.Name = "cmdQ070"
        Me.cmdQ070.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ070.TabIndex = 374
        Me.cmdQ070.TabStop = False
        Me.cmdQ070.Text = "Q7.外出"
        Me.cmdQ070.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ070.UseVisualStyleBackColor = True
        '
        'cmdQ140
        '
        Me.cmdQ140.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ140.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQ140.Location = New System.Drawing.Point(560, 27)
        Me.cmdQ140.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ140.Name = "cmdQ140"
        Me.cmdQ140.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ140.TabIndex = 381
        Me.cmdQ140.TabStop = False
        Me.cmdQ140.Text = "Q14.読書"
        Me.cmdQ140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ140.UseVisualStyleBackColor = True
        '
        'cmdQ130
        '
        Me.cmdQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ130.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ130.Location = New System.Drawing.Point(448, 27)
        Me.cmdQ130.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ130.Name = "cmdQ130"
        Me.cmdQ130.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ130.TabIndex = 380
        Me.cmdQ130.TabStop = False
        Me.cmdQ130.Text = "Q13.家車の手入れ"
        Me.cmdQ130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ130.UseVisualStyleBackColor = True
        '
        'cmdQ120
        '
        Me.cmdQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ120.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ120.Location = New System.Drawing.Point(336, 27)
        Me.cmdQ120.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ120.Name = "cmdQ120"
        Me.cmdQ120.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ120.TabIndex = 379
        Me.cmdQ120.TabStop = False
        Me.cmdQ120.Text = "Q12.庭仕事"
        Me.cmdQ120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ120.UseVisualStyleBackColor = True
        '
        'cmdQ110
        '
        Me.cmdQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ110.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ110.Location = New System.Drawing.Point(224, 27)
        Me.cmdQ110.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ110.Name = "cmdQ110"
        Me.cmdQ110.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ110.TabIndex = 378
        Me.cmdQ110.TabStop = False
        Me.cmdQ110.Text = "Q11.旅行"
        Me.cmdQ110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ110.UseVisualStyleBackColor = True
        '
        'cmdQ100
        '
        Me.cmdQ100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ100.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ100.Location = New System.Drawing.Point(112, 27)
        Me.cmdQ100.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ100.Name = "cmdQ100"
        Me.cmdQ100.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ100.TabIndex = 377
        Me.cmdQ100.TabStop = False
        Me.cmdQ100.Text = "Q10.交通手段"
        Me.cmdQ100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ100.UseVisualStyleBackColor = True
        '
        'cmdQ090
        '
        Me.cmdQ090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ090.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ090.Location = New System.Drawing.Point(0, 27)
        Me.cmdQ090.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ090.Name = "cmdQ090"
        Me.cmdQ090.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ090.TabIndex = 376
        Me.cmdQ090.TabStop = False
        Me.cmdQ090.Text = "Q9.趣味"
        Me.cmdQ090.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ090.UseVisualStyleBackColor = True
        '
        'cmdQ080
        '
        Me.cmdQ080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ080.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ080.Location = New System.Drawing.Point(784, 0)
        Me.cmdQ080.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ080.Name = "cmdQ080"
        Me.cmdQ080.Size = New System.Drawing.Size(119, 27)
        Me.cmdQ080.TabIndex = 375
        Me.cmdQ080.TabStop = False
        Me.cmdQ080.Text = "Q8.屋外歩行"
        Me.cmdQ080.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ080.UseVisualStyleBackColor = True
        '
        'cmdQ150
        '
        Me.cmdQ150.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdQ150.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdQ150.Location = New System.Drawing.Point(672, 27)
        Me.cmdQ150.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdQ150.Name = "cmdQ150"
        Me.cmdQ150.Size = New System.Drawing.Size(112, 27)
        Me.cmdQ150.TabIndex = 382
        Me.cmdQ150.TabStop = False
        Me.cmdQ150.Text = "Q15.仕事"
        Me.cmdQ150.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdQ150.UseVisualStyleBackColor = True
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
        Me.tlpCmdQ.Controls.Add(Me.cmdQ150, 6, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ040, 3, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ140, 5, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ050, 4, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ130, 4, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ060, 5, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ120, 3, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ070, 6, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ110, 2, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ080, 7, 0)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ100, 1, 1)
        Me.tlpCmdQ.Controls.Add(Me.cmdQ090, 0, 1)
        Me.tlpCmdQ.Location = New System.Drawing.Point(54, 283)
        Me.tlpCmdQ.Name = "tlpCmdQ"
        Me.tlpCmdQ.RowCount = 2
        Me.tlpCmdQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCmdQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCmdQ.Size = New System.Drawing.Size(903, 54)
        Me.tlpCmdQ.TabIndex = 383
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label36, 3, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.MistyRose
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(160, 0)
        Me.Label36.Margin = New System.Windows.Forms.Padding(0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(23, 21)
        Me.Label36.TabIndex = 370
        Me.Label36.Text = ")"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.MistyRose
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Margin = New System.Windows.Forms.Padding(0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(44, 21)
        Me.Label38.TabIndex = 365
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShori
        '
        Me.lblShori.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShori.ForeColor = System.Drawing.Color.Blue
        Me.lblShori.Location = New System.Drawing.Point(778, 9)
        Me.lblShori.Name = "lblShori"
        Me.lblShori.Size = New System.Drawing.Size(227, 47)
        Me.lblShori.TabIndex = 385
        Me.lblShori.Tag = ""
        Me.lblShori.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdKanjaStart
        '
        Me.cmdKanjaStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKanjaStart.Location = New System.Drawing.Point(792, 66)
        Me.cmdKanjaStart.Name = "cmdKanjaStart"
        Me.cmdKanjaStart.Size = New System.Drawing.Size(93, 24)
        Me.cmdKanjaStart.TabIndex = 392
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
        Me.cmdQNext.TabIndex = 393
        Me.cmdQNext.TabStop = False
        Me.cmdQNext.Text = "次の質問へ"
        Me.cmdQNext.UseVisualStyleBackColor = True
        '
        'cmdSdlIdo
        '
        Me.cmdSdlIdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSdlIdo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSdlIdo.Location = New System.Drawing.Point(870, 628)
        Me.cmdSdlIdo.Name = "cmdSdlIdo"
        Me.cmdSdlIdo.Size = New System.Drawing.Size(135, 38)
        Me.cmdSdlIdo.TabIndex = 397
        Me.cmdSdlIdo.TabStop = False
        Me.cmdSdlIdo.Text = "ＳＤＬへ移動"
        Me.cmdSdlIdo.UseVisualStyleBackColor = False
        '
        'cmdBiIdo
        '
        Me.cmdBiIdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdBiIdo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdBiIdo.Location = New System.Drawing.Point(870, 536)
        Me.cmdBiIdo.Name = "cmdBiIdo"
        Me.cmdBiIdo.Size = New System.Drawing.Size(135, 38)
        Me.cmdBiIdo.TabIndex = 396
        Me.cmdBiIdo.TabStop = False
        Me.cmdBiIdo.Text = "ＢＩへ移動"
        Me.cmdBiIdo.UseVisualStyleBackColor = False
        '
        'lblFaiIdo
        '
        Me.lblFaiIdo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblFaiIdo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFaiIdo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFaiIdo.Location = New System.Drawing.Point(870, 584)
        Me.lblFaiIdo.Name = "lblFaiIdo"
        Me.lblFaiIdo.Size = New System.Drawing.Size(135, 33)
        Me.lblFaiIdo.TabIndex = 395
        Me.lblFaiIdo.Text = "ＦＡＩ" & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288) & Global.Microsoft.VisualBasic.ChrW(12288)
        Me.lblFaiIdo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(564, 70)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 399
        Me.Label25.Text = "枝番"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(252, 70)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 16)
        Me.Label28.TabIndex = 400
        Me.Label28.Text = "調査年"
        '
        'lblKanjaStart
        '
        Me.lblKanjaStart.AutoSize = True
        Me.lblKanjaStart.Location = New System.Drawing.Point(401, 37)
        Me.lblKanjaStart.Name = "lblKanjaStart"
        Me.lblKanjaStart.Size = New System.Drawing.Size(565, 24)
        Me.lblKanjaStart.TabIndex = 401
        Me.lblKanjaStart.Text = "[新規]の場合：調査年月日(初期値として当日が自動表示)、患者ＩＤを入力し、「入力開始」ボタンをクリックして下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[変更・削除]" & _
            "の場合：調査年、患者ＩＤ、枝番を入力し、「入力開始」ボタンをクリックして下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ucHyokaInputf021
        '
        Me.ucHyokaInputf021.AutoScroll = True
        Me.ucHyokaInputf021.BackColor = System.Drawing.SystemColors.Control
        Me.ucHyokaInputf021.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ucHyokaInputf021.Cursor = System.Windows.Forms.Cursors.Default
        Me.ucHyokaInputf021.Location = New System.Drawing.Point(53, 418)
        Me.ucHyokaInputf021.Margin = New System.Windows.Forms.Padding(0)
        Me.ucHyokaInputf021.Name = "ucHyokaInputf021"
        Me.ucHyokaInputf021.Size = New System.Drawing.Size(814, 274)
        Me.ucHyokaInputf021.TabIndex = 384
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
        'HyokaInputf02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1017, 696)
        Me.Controls.Add(Me.lblKanjaStart)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cmdSdlIdo)
        Me.Controls.Add(Me.cmdBiIdo)
        Me.Controls.Add(Me.lblFaiIdo)
        Me.Controls.Add(Me.cmdQNext)
        Me.Controls.Add(Me.cmdKanjaStart)
        Me.Controls.Add(Me.lblShori)
        Me.Controls.Add(Me.ucHyokaInputf021)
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
        Me.Controls.Add(Me.Label46)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "HyokaInputf02"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "生活習慣の自己評価入力(FAI)"
        Me.pnlEnd.ResumeLayout(False)
        Me.pnlEnd.PerformLayout()
        Me.pnlSeibetsu.ResumeLayout(False)
        Me.pnlSeibetsu.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tlpHyojun4.ResumeLayout(False)
        Me.tlpHyojun3.ResumeLayout(False)
        Me.tlpHyojunM.ResumeLayout(False)
        Me.tlpHyojun1.ResumeLayout(False)
        Me.tlpHyojun2.ResumeLayout(False)
        Me.tlpHyojunG.ResumeLayout(False)
        Me.tlpHyojun5.ResumeLayout(False)
        Me.tlpQPoint.ResumeLayout(False)
        Me.tlpCmdQ.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
