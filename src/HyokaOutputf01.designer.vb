Partial Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HyokaOutputf01))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.mglMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.tbaMenu = New System.Windows.Forms.ToolBar
        Me.tbaMenuEnd = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuClr = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSort = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuPrint1 = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuPrint2 = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuCsv = New System.Windows.Forms.ToolBarButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.uctKanjaId = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.cmdKanjaIdSel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.uctChosaNen = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uctKanjaKana = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.uctKanjaNm = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.cmdSelStart = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.bnaMeisai = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.DetailGrid = New ShogaiHyoka.UserCtrl.UnionHeaderGridView
        Me.SelectColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.chosa_nen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kanja_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BranchNoColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tanja_nm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BiColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BiColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BiTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaiColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaiColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaiColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaiColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaiColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FaiTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SdlColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SdlColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SdlColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SdlColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SdlColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SdlTotalColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ppdPrintPreview = New System.Windows.Forms.PrintPreviewDialog
        Me.prdPrintShosai = New System.Drawing.Printing.PrintDocument
        Me.prdPrintIchiran = New System.Drawing.Printing.PrintDocument
        Me.cmdAllOff = New System.Windows.Forms.Button
        Me.cmdAllOn = New System.Windows.Forms.Button
        Me.cmdBiSel = New System.Windows.Forms.Button
        Me.cmdFaiSel = New System.Windows.Forms.Button
        Me.cmdSdlSel = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.bnaMeisai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnaMeisai.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.mglMenu.Images.SetKeyName(6, "Menu_Print.ico")
        Me.mglMenu.Images.SetKeyName(7, "hyojun.ico")
        Me.mglMenu.Images.SetKeyName(8, "Menu_Plan.ico")
        '
        'tbaMenu
        '
        Me.tbaMenu.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbaMenuEnd, Me.tbaMenuClr, Me.tbaMenuSort, Me.tbaMenuPrint1, Me.tbaMenuPrint2, Me.tbaMenuCsv})
        Me.tbaMenu.ButtonSize = New System.Drawing.Size(55, 51)
        Me.tbaMenu.DropDownArrows = True
        Me.tbaMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbaMenu.ImageList = Me.mglMenu
        Me.tbaMenu.Location = New System.Drawing.Point(0, 0)
        Me.tbaMenu.Name = "tbaMenu"
        Me.tbaMenu.ShowToolTips = True
        Me.tbaMenu.Size = New System.Drawing.Size(971, 58)
        Me.tbaMenu.TabIndex = 276
        '
        'tbaMenuEnd
        '
        Me.tbaMenuEnd.ImageIndex = 0
        Me.tbaMenuEnd.Name = "tbaMenuEnd"
        Me.tbaMenuEnd.Text = "終了"
        '
        'tbaMenuClr
        '
        Me.tbaMenuClr.ImageIndex = 4
        Me.tbaMenuClr.Name = "tbaMenuClr"
        Me.tbaMenuClr.Text = "ｸﾘｱ"
        '
        'tbaMenuSort
        '
        Me.tbaMenuSort.ImageIndex = 8
        Me.tbaMenuSort.Name = "tbaMenuSort"
        Me.tbaMenuSort.Text = "並び替え"
        '
        'tbaMenuPrint1
        '
        Me.tbaMenuPrint1.ImageIndex = 6
        Me.tbaMenuPrint1.Name = "tbaMenuPrint1"
        Me.tbaMenuPrint1.Text = "詳細印刷"
        '
        'tbaMenuPrint2
        '
        Me.tbaMenuPrint2.ImageIndex = 6
        Me.tbaMenuPrint2.Name = "tbaMenuPrint2"
        Me.tbaMenuPrint2.Text = "一覧印刷"
        '
        'tbaMenuCsv
        '
        Me.tbaMenuCsv.ImageIndex = 7
        Me.tbaMenuCsv.Name = "tbaMenuCsv"
        Me.tbaMenuCsv.Text = "CSV出力"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.Label6.Location = New System.Drawing.Point(21, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 19)
        Me.Label6.TabIndex = 321
        Me.Label6.Text = "◆検索条件"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.uctKanjaId)
        Me.Panel1.Controls.Add(Me.cmdKanjaIdSel)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.uctChosaNen)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.uctKanjaKana)
        Me.Panel1.Controls.Add(Me.uctKanjaNm)
        Me.Panel1.Controls.Add(Me.cmdSelStart)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(12, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(941, 70)
        Me.Panel1.TabIndex = 322
        '
        'uctKanjaId
        '
        Me.uctKanjaId.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaId.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.uctKanjaId.Location = New System.Drawing.Point(192, 10)
        Me.uctKanjaId.MaxLength = 6
        Me.uctKanjaId.Name = "uctKanjaId"
        Me.uctKanjaId.Size = New System.Drawing.Size(56, 23)
        Me.uctKanjaId.TabIndex = 323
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
        'cmdKanjaIdSel
        '
        Me.cmdKanjaIdSel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdKanjaIdSel.Location = New System.Drawing.Point(254, 10)
        Me.cmdKanjaIdSel.Name = "cmdKanjaIdSel"
        Me.cmdKanjaIdSel.Size = New System.Drawing.Size(70, 50)
        Me.cmdKanjaIdSel.TabIndex = 325
        Me.cmdKanjaIdSel.TabStop = False
        Me.cmdKanjaIdSel.Text = "患者ＩＤ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索画面" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "起動"
        Me.cmdKanjaIdSel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(116, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 324
        Me.Label2.Text = "患者ＩＤ"
        '
        'uctChosaNen
        '
        Me.uctChosaNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctChosaNen.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.uctChosaNen.Location = New System.Drawing.Point(68, 10)
        Me.uctChosaNen.MaxLength = 4
        Me.uctChosaNen.Name = "uctChosaNen"
        Me.uctChosaNen.Size = New System.Drawing.Size(40, 23)
        Me.uctChosaNen.TabIndex = 322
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
        Me.uctChosaNen.ucKigou = ""
        Me.uctChosaNen.ucMaxLengthB = True
        Me.uctChosaNen.ucNum = True
        Me.uctChosaNen.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctChosaNen.ucZeroFill = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 321
        Me.Label1.Text = "調査年"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uctKanjaKana
        '
        Me.uctKanjaKana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaKana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.uctKanjaKana.Location = New System.Drawing.Point(389, 38)
        Me.uctKanjaKana.MaxLength = 30
        Me.uctKanjaKana.Name = "uctKanjaKana"
        Me.uctKanjaKana.Size = New System.Drawing.Size(250, 23)
        Me.uctKanjaKana.TabIndex = 320
        Me.uctKanjaKana.TabStop = False
        Me.uctKanjaKana.Tag = "CL"
        Me.uctKanjaKana.ucAlphaB = True
        Me.uctKanjaKana.ucAlphaS = True
        Me.uctKanjaKana.ucBeep = False
        Me.uctKanjaKana.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaKana.ucFocusFontStyleBold = False
        Me.uctKanjaKana.ucKana = True
        Me.uctKanjaKana.FullWidthAllowed = False
        Me.uctKanjaKana.ucKigou = ""
        Me.uctKanjaKana.ucMaxLengthB = True
        Me.uctKanjaKana.ucNum = True
        Me.uctKanjaKana.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaKana.ucZeroFill = False
        '
        'uctKanjaNm
        '
        Me.uctKanjaNm.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctKanjaNm.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.uctKanjaNm.Location = New System.Drawing.Point(389, 12)
        Me.uctKanjaNm.MaxLength = 50
        Me.uctKanjaNm.Name = "uctKanjaNm"
        Me.uctKanjaNm.Size = New System.Drawing.Size(410, 23)
        Me.uctKanjaNm.TabIndex = 319
        Me.uctKanjaNm.TabStop = False
        Me.uctKanjaNm.Tag = "CL"
        Me.uctKanjaNm.ucAlphaB = True
        Me.uctKanjaNm.ucAlphaS = True
        Me.uctKanjaNm.ucBeep = False
        Me.uctKanjaNm.ucFocusColor = System.Drawing.Color.Empty
        Me.uctKanjaNm.ucFocusFontStyleBold = False
        Me.uctKanjaNm.ucKana = True
        Me.uctKanjaNm.FullWidthAllowed = True
        Me.uctKanjaNm.ucKigou = ""
        Me.uctKanjaNm.ucMaxLengthB = True
        Me.uctKanjaNm.ucNum = True
        Me.uctKanjaNm.ucReadOnlyColor = System.Drawing.Color.Empty
        Me.uctKanjaNm.ucZeroFill = False
        '
        'cmdSelStart
        '
        Me.cmdSelStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSelStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelStart.Location = New System.Drawing.Point(815, 10)
        Me.cmdSelStart.Name = "cmdSelStart"
        Me.cmdSelStart.Size = New System.Drawing.Size(112, 50)
        Me.cmdSelStart.TabIndex = 315
        Me.cmdSelStart.TabStop = False
        Me.cmdSelStart.Text = "一覧表示" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "開始"
        Me.cmdSelStart.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(330, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 317
        Me.Label4.Text = "氏名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(330, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 318
        Me.Label5.Text = "カナ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.bnaMeisai)
        Me.Panel2.Controls.Add(Me.DetailGrid)
        Me.Panel2.Location = New System.Drawing.Point(12, 203)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(941, 479)
        Me.Panel2.TabIndex = 325
        '
        'bnaMeisai
        '
        Me.bnaMeisai.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.bnaMeisai.CountItem = Me.BindingNavigatorCountItem
        Me.bnaMeisai.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.bnaMeisai.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnaMeisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.bnaMeisai.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.bnaMeisai.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.bnaMeisai.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.bnaMeisai.Location = New System.Drawing.Point(0, 452)
        Me.bnaMeisai.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnaMeisai.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnaMeisai.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnaMeisai.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnaMeisai.Name = "bnaMeisai"
        Me.bnaMeisai.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnaMeisai.ShowItemToolTips = False
        Me.bnaMeisai.Size = New System.Drawing.Size(939, 25)
        Me.bnaMeisai.TabIndex = 1059
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新規追加"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(47, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "項目の総数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "削除"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "最初に移動"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "前に戻る"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 25)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "現在の場所"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "次に移動"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "最後に移動"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.BindingNavigatorSeparator2.Visible = False
        '
        'DetailGrid
        '
        Me.DetailGrid.AllowUserToAddRows = False
        Me.DetailGrid.AllowUserToDeleteRows = False
        Me.DetailGrid.AllowUserToResizeRows = False
        Me.DetailGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Teal
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DetailGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DetailGrid.ColumnHeadersHeight = 42
        Me.DetailGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DetailGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectColumn, Me.chosa_nen, Me.kanja_id, Me.BranchNoColumn, Me.tanja_nm, Me.BiColumn1, Me.BiColumn2, Me.BiTotalColumn, Me.FaiColumn1, Me.FaiColumn2, Me.FaiColumn3, Me.FaiColumn4, Me.FaiColumn5, Me.FaiTotalColumn, Me.SdlColumn1, Me.SdlColumn2, Me.SdlColumn3, Me.SdlColumn4, Me.SdlColumn5, Me.SdlTotalColumn})
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle40.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DetailGrid.DefaultCellStyle = DataGridViewCellStyle40
        Me.DetailGrid.EnableHeadersVisualStyles = False
        Me.DetailGrid.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DetailGrid.Location = New System.Drawing.Point(6, 6)
        Me.DetailGrid.MultiSelect = False
        Me.DetailGrid.Name = "dgvMeisai"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DetailGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.DetailGrid.RowHeadersVisible = False
        Me.DetailGrid.RowTemplate.Height = 21
        Me.DetailGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DetailGrid.Size = New System.Drawing.Size(921, 443)
        Me.DetailGrid.TabIndex = 324
        Me.DetailGrid.TabStop = False
        Me.DetailGrid.Tag = ""
        Me.DetailGrid.uc2RowsHeader = True
        Me.DetailGrid.uc2RowsHeaders = CType(resources.GetObject("dgvMeisai.uc2RowsHeaders"), System.Collections.Generic.List(Of Boolean))
        Me.DetailGrid.ucBeep = False
        Me.DetailGrid.ucBorderColor = System.Drawing.SystemColors.ControlDark
        Me.DetailGrid.ucEditBackColor = System.Drawing.Color.Empty
        Me.DetailGrid.ucEditOn = False
        Me.DetailGrid.ucHeaderAlignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DetailGrid.ucUnionHeaderCell = CType(resources.GetObject("dgvMeisai.ucUnionHeaderCell"), System.Collections.Generic.List(Of Integer))
        Me.DetailGrid.ucUnionHeaderCellText = New String() {"", "", "", "", "", "ＢＩ", "ＢＩ", "ＢＩ", "ＦＡＩ", "ＦＡＩ", "ＦＡＩ", "ＦＡＩ", "ＦＡＩ", "ＦＡＩ", "ＳＤＬ", "ＳＤＬ", "ＳＤＬ", "ＳＤＬ", "ＳＤＬ", "ＳＤＬ"}
        '
        'SelectColumn
        '
        Me.SelectColumn.DataPropertyName = "sel"
        Me.SelectColumn.Frozen = True
        Me.SelectColumn.HeaderText = "選択"
        Me.SelectColumn.Name = "sel"
        Me.SelectColumn.Width = 30
        '
        'chosa_nen
        '
        Me.chosa_nen.DataPropertyName = "chosa_nen"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.chosa_nen.DefaultCellStyle = DataGridViewCellStyle2
        Me.chosa_nen.Frozen = True
        Me.chosa_nen.HeaderText = "調査年"
        Me.chosa_nen.Name = "chosa_nen"
        Me.chosa_nen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.chosa_nen.Width = 50
        '
        'kanja_id
        '
        Me.kanja_id.DataPropertyName = "kanja_id"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.kanja_id.DefaultCellStyle = DataGridViewCellStyle3
        Me.kanja_id.Frozen = True
        Me.kanja_id.HeaderText = "患者ＩＤ"
        Me.kanja_id.Name = "kanja_id"
        Me.kanja_id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.kanja_id.Width = 55
        '
        'BranchNoColumn
        '
        Me.BranchNoColumn.DataPropertyName = "eda_no"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BranchNoColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.BranchNoColumn.Frozen = True
        Me.BranchNoColumn.HeaderText = "枝番"
        Me.BranchNoColumn.Name = "eda_no"
        Me.BranchNoColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BranchNoColumn.Width = 40
        '
        'tanja_nm
        '
        Me.tanja_nm.DataPropertyName = "kanja_nm"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.Format = "g"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.tanja_nm.DefaultCellStyle = DataGridViewCellStyle5
        Me.tanja_nm.Frozen = True
        Me.tanja_nm.HeaderText = "氏名"
        Me.tanja_nm.Name = "tanja_nm"
        Me.tanja_nm.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tanja_nm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tanja_nm.Width = 125
        '
        'BiColumn1
        '
        Me.BiColumn1.DataPropertyName = "bi_1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Teal
        Me.BiColumn1.DefaultCellStyle = DataGridViewCellStyle6
        Me.BiColumn1.HeaderText = "ｾﾙﾌｹｱ"
        Me.BiColumn1.Name = "bi_1"
        Me.BiColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BiColumn1.Width = 40
        '
        'BiColumn2
        '
        Me.BiColumn2.DataPropertyName = "bi_2"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Teal
        Me.BiColumn2.DefaultCellStyle = DataGridViewCellStyle7
        Me.BiColumn2.HeaderText = "移動"
        Me.BiColumn2.Name = "bi_2"
        Me.BiColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BiColumn2.Width = 40
        '
        'BiTotalColumn
        '
        Me.BiTotalColumn.DataPropertyName = "bi_g"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Teal
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Teal
        Me.BiTotalColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.BiTotalColumn.HeaderText = "合計"
        Me.BiTotalColumn.Name = "bi_g"
        Me.BiTotalColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BiTotalColumn.Width = 40
        '
        'FaiColumn1
        '
        Me.FaiColumn1.DataPropertyName = "fai_1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaiColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.FaiColumn1.HeaderText = "屋内家事"
        Me.FaiColumn1.Name = "fai_1"
        Me.FaiColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FaiColumn1.Width = 40
        '
        'FaiColumn2
        '
        Me.FaiColumn2.DataPropertyName = "fai_2"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaiColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.FaiColumn2.HeaderText = "屋外家事"
        Me.FaiColumn2.Name = "fai_2"
        Me.FaiColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FaiColumn2.Width = 40
        '
        'FaiColumn3
        '
        Me.FaiColumn3.DataPropertyName = "fai_3"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaiColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.FaiColumn3.HeaderText = "戸外活動"
        Me.FaiColumn3.Name = "fai_3"
        Me.FaiColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FaiColumn3.Width = 40
        '
        'FaiColumn4
        '
        Me.FaiColumn4.DataPropertyName = "fai_4"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaiColumn4.DefaultCellStyle = DataGridViewCellStyle12
        Me.FaiColumn4.HeaderText = "趣味"
        Me.FaiColumn4.Name = "fai_4"
        Me.FaiColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FaiColumn4.Width = 40
        '
        'FaiColumn5
        '
        Me.FaiColumn5.DataPropertyName = "fai_5"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaiColumn5.DefaultCellStyle = DataGridViewCellStyle13
        Me.FaiColumn5.HeaderText = "仕事"
        Me.FaiColumn5.Name = "fai_5"
        Me.FaiColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FaiColumn5.Width = 40
        '
        'FaiTotalColumn
        '
        Me.FaiTotalColumn.DataPropertyName = "fai_g"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FaiTotalColumn.DefaultCellStyle = DataGridViewCellStyle14
        Me.FaiTotalColumn.HeaderText = "合計"
        Me.FaiTotalColumn.Name = "fai_g"
        Me.FaiTotalColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FaiTotalColumn.Width = 40
        '
        'SdlColumn1
        '
        Me.SdlColumn1.DataPropertyName = "sdl_1"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SdlColumn1.DefaultCellStyle = DataGridViewCellStyle15
        Me.SdlColumn1.HeaderText = "健康障害"
        Me.SdlColumn1.Name = "sdl_1"
        Me.SdlColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SdlColumn1.Width = 40
        '
        'SdlColumn2
        '
        Me.SdlColumn2.DataPropertyName = "sdl_2"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SdlColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.SdlColumn2.HeaderText = "生活活動と環境"
        Me.SdlColumn2.Name = "sdl_2"
        Me.SdlColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SdlColumn2.Width = 40
        '
        'SdlColumn3
        '
        Me.SdlColumn3.DataPropertyName = "sdl_3"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SdlColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.SdlColumn3.HeaderText = "社会経済状況"
        Me.SdlColumn3.Name = "sdl_3"
        Me.SdlColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SdlColumn3.Width = 40
        '
        'SdlColumn4
        '
        Me.SdlColumn4.DataPropertyName = "sdl_4"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SdlColumn4.DefaultCellStyle = DataGridViewCellStyle18
        Me.SdlColumn4.HeaderText = "精神的安定"
        Me.SdlColumn4.Name = "sdl_4"
        Me.SdlColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SdlColumn4.Width = 40
        '
        'SdlColumn5
        '
        Me.SdlColumn5.DataPropertyName = "sdl_5"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SdlColumn5.DefaultCellStyle = DataGridViewCellStyle19
        Me.SdlColumn5.HeaderText = "社会的交流"
        Me.SdlColumn5.Name = "sdl_5"
        Me.SdlColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SdlColumn5.Width = 40
        '
        'SdlTotalColumn
        '
        Me.SdlTotalColumn.DataPropertyName = "sdl_g"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SdlTotalColumn.DefaultCellStyle = DataGridViewCellStyle20
        Me.SdlTotalColumn.HeaderText = "合計"
        Me.SdlTotalColumn.Name = "sdl_g"
        Me.SdlTotalColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SdlTotalColumn.Width = 40
        '
        'ppdPrintPreview
        '
        Me.ppdPrintPreview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppdPrintPreview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppdPrintPreview.ClientSize = New System.Drawing.Size(400, 300)
        Me.ppdPrintPreview.Enabled = True
        Me.ppdPrintPreview.Icon = CType(resources.GetObject("ppdPrintPreview.Icon"), System.Drawing.Icon)
        Me.ppdPrintPreview.Name = "ppdPrintPreview"
        Me.ppdPrintPreview.Visible = False
        '
        'cmdAllOff
        '
        Me.cmdAllOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAllOff.Location = New System.Drawing.Point(118, 165)
        Me.cmdAllOff.Name = "cmdAllOff"
        Me.cmdAllOff.Size = New System.Drawing.Size(100, 34)
        Me.cmdAllOff.TabIndex = 413
        Me.cmdAllOff.TabStop = False
        Me.cmdAllOff.Text = "全解除"
        Me.cmdAllOff.UseVisualStyleBackColor = True
        '
        'cmdAllOn
        '
        Me.cmdAllOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAllOn.Location = New System.Drawing.Point(12, 165)
        Me.cmdAllOn.Name = "cmdAllOn"
        Me.cmdAllOn.Size = New System.Drawing.Size(100, 34)
        Me.cmdAllOn.TabIndex = 412
        Me.cmdAllOn.TabStop = False
        Me.cmdAllOn.Text = "全選択"
        Me.cmdAllOn.UseVisualStyleBackColor = True
        '
        'cmdBiSel
        '
        Me.cmdBiSel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdBiSel.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdBiSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBiSel.Location = New System.Drawing.Point(318, 165)
        Me.cmdBiSel.Name = "cmdBiSel"
        Me.cmdBiSel.Size = New System.Drawing.Size(100, 34)
        Me.cmdBiSel.TabIndex = 414
        Me.cmdBiSel.TabStop = False
        Me.cmdBiSel.Text = "BI照会"
        Me.cmdBiSel.UseVisualStyleBackColor = False
        '
        'cmdFaiSel
        '
        Me.cmdFaiSel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdFaiSel.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdFaiSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFaiSel.Location = New System.Drawing.Point(424, 165)
        Me.cmdFaiSel.Name = "cmdFaiSel"
        Me.cmdFaiSel.Size = New System.Drawing.Size(100, 34)
        Me.cmdFaiSel.TabIndex = 415
        Me.cmdFaiSel.TabStop = False
        Me.cmdFaiSel.Text = "FAI照会"
        Me.cmdFaiSel.UseVisualStyleBackColor = False
        '
        'cmdSdlSel
        '
        Me.cmdSdlSel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSdlSel.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdSdlSel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSdlSel.Location = New System.Drawing.Point(530, 165)
        Me.cmdSdlSel.Name = "cmdSdlSel"
        Me.cmdSdlSel.Size = New System.Drawing.Size(100, 34)
        Me.cmdSdlSel.TabIndex = 416
        Me.cmdSdlSel.TabStop = False
        Me.cmdSdlSel.Text = "SDL照会"
        Me.cmdSdlSel.UseVisualStyleBackColor = False
        '
        'HyokaOutputf01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(971, 696)
        Me.Controls.Add(Me.cmdSdlSel)
        Me.Controls.Add(Me.cmdFaiSel)
        Me.Controls.Add(Me.cmdBiSel)
        Me.Controls.Add(Me.cmdAllOff)
        Me.Controls.Add(Me.cmdAllOn)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbaMenu)
        Me.Name = "HyokaOutputf01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "評価結果照会"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.bnaMeisai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnaMeisai.ResumeLayout(False)
        Me.bnaMeisai.PerformLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
