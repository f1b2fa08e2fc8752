<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KanjaSelf02
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KanjaSelf02))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.mglMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.tbaMenu = New System.Windows.Forms.ToolBar
        Me.tbaMenuEnd = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSp1 = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuClr = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSp2 = New System.Windows.Forms.ToolBarButton
        Me.tbaMenuSel = New System.Windows.Forms.ToolBarButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.uctChosaNen = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uctKanjaKana = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.uctKanjaNm = New ShogaiHyoka.UserCtrl.RestrictedTextBox
        Me.cmdSelStart = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.dgvMeisai = New ShogaiHyoka.UserCtrl.UnionHeaderGridView
        Me.chosa_nen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kanja_id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.eda_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tanja_nm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kanja_kana = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.seibetsu_nm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.birth_ymd = New ShogaiHyoka.UserCtrl.UnionHeaderGridView.ucdTextBoxColumn
        Me.chosa_ymd = New ShogaiHyoka.UserCtrl.UnionHeaderGridView.ucdTextBoxColumn
        Me.Panel1.SuspendLayout()
        CType(Me.dgvMeisai, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '
        'tbaMenu
        '
        Me.tbaMenu.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbaMenuEnd, Me.tbaMenuSp1, Me.tbaMenuClr, Me.tbaMenuSp2, Me.tbaMenuSel})
        Me.tbaMenu.ButtonSize = New System.Drawing.Size(55, 51)
        Me.tbaMenu.DropDownArrows = True
        Me.tbaMenu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbaMenu.ImageList = Me.mglMenu
        Me.tbaMenu.Location = New System.Drawing.Point(0, 0)
        Me.tbaMenu.Name = "tbaMenu"
        Me.tbaMenu.ShowToolTips = True
        Me.tbaMenu.Size = New System.Drawing.Size(873, 58)
        Me.tbaMenu.TabIndex = 276
        '
        'tbaMenuEnd
        '
        Me.tbaMenuEnd.ImageIndex = 0
        Me.tbaMenuEnd.Name = "tbaMenuEnd"
        Me.tbaMenuEnd.Text = "戻る"
        Me.tbaMenuEnd.ToolTipText = "入力画面に戻ります"
        '
        'tbaMenuSp1
        '
        Me.tbaMenuSp1.Name = "tbaMenuSp1"
        Me.tbaMenuSp1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaMenuClr
        '
        Me.tbaMenuClr.ImageIndex = 4
        Me.tbaMenuClr.Name = "tbaMenuClr"
        Me.tbaMenuClr.Text = "ｸﾘｱ"
        Me.tbaMenuClr.ToolTipText = "画面をｸﾘｱします"
        '
        'tbaMenuSp2
        '
        Me.tbaMenuSp2.Name = "tbaMenuSp2"
        Me.tbaMenuSp2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaMenuSel
        '
        Me.tbaMenuSel.ImageIndex = 5
        Me.tbaMenuSel.Name = "tbaMenuSel"
        Me.tbaMenuSel.Text = "選択"
        Me.tbaMenuSel.ToolTipText = "データを選択します"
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
        Me.Panel1.Controls.Add(Me.uctChosaNen)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.uctKanjaKana)
        Me.Panel1.Controls.Add(Me.uctKanjaNm)
        Me.Panel1.Controls.Add(Me.cmdSelStart)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(12, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(751, 95)
        Me.Panel1.TabIndex = 322
        '
        'uctChosaNen
        '
        Me.uctChosaNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.uctChosaNen.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.uctChosaNen.Location = New System.Drawing.Point(90, 10)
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
        Me.Label1.Location = New System.Drawing.Point(31, 13)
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
        Me.uctKanjaKana.Location = New System.Drawing.Point(90, 62)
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
        Me.uctKanjaNm.Location = New System.Drawing.Point(90, 36)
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
        Me.cmdSelStart.Location = New System.Drawing.Point(596, 35)
        Me.cmdSelStart.Name = "cmdSelStart"
        Me.cmdSelStart.Size = New System.Drawing.Size(112, 50)
        Me.cmdSelStart.TabIndex = 315
        Me.cmdSelStart.TabStop = False
        Me.cmdSelStart.Text = "検索開始"
        Me.cmdSelStart.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 39)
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
        Me.Label5.Location = New System.Drawing.Point(31, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 318
        Me.Label5.Text = "カナ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(21, 196)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 19)
        Me.Label14.TabIndex = 323
        Me.Label14.Text = "■患者一覧"
        '
        'dgvMeisai
        '
        Me.dgvMeisai.AllowUserToAddRows = False
        Me.dgvMeisai.AllowUserToDeleteRows = False
        Me.dgvMeisai.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.dgvMeisai.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMeisai.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Teal
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMeisai.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvMeisai.ColumnHeadersHeight = 30
        Me.dgvMeisai.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvMeisai.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chosa_nen, Me.kanja_id, Me.eda_no, Me.tanja_nm, Me.kanja_kana, Me.seibetsu_nm, Me.birth_ymd, Me.chosa_ymd})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMeisai.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMeisai.EnableHeadersVisualStyles = False
        Me.dgvMeisai.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dgvMeisai.Location = New System.Drawing.Point(12, 223)
        Me.dgvMeisai.MultiSelect = False
        Me.dgvMeisai.Name = "dgvMeisai"
        Me.dgvMeisai.ReadOnly = True
        Me.dgvMeisai.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvMeisai.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvMeisai.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvMeisai.RowTemplate.Height = 21
        Me.dgvMeisai.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMeisai.Size = New System.Drawing.Size(849, 299)
        Me.dgvMeisai.TabIndex = 324
        Me.dgvMeisai.TabStop = False
        Me.dgvMeisai.Tag = ""
        Me.dgvMeisai.uc2RowsHeader = False
        Me.dgvMeisai.uc2RowsHeaders = CType(resources.GetObject("dgvMeisai.uc2RowsHeaders"), System.Collections.Generic.List(Of Boolean))
        Me.dgvMeisai.ucBeep = False
        Me.dgvMeisai.ucBorderColor = System.Drawing.SystemColors.ControlDark
        Me.dgvMeisai.ucEditBackColor = System.Drawing.Color.Empty
        Me.dgvMeisai.ucEditOn = False
        Me.dgvMeisai.ucHeaderAlignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvMeisai.ucUnionHeaderCell = CType(resources.GetObject("dgvMeisai.ucUnionHeaderCell"), System.Collections.Generic.List(Of Integer))
        Me.dgvMeisai.ucUnionHeaderCellText = Nothing
        '
        'chosa_nen
        '
        Me.chosa_nen.DataPropertyName = "chosa_nen"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.chosa_nen.DefaultCellStyle = DataGridViewCellStyle6
        Me.chosa_nen.Frozen = True
        Me.chosa_nen.HeaderText = "調査年"
        Me.chosa_nen.Name = "chosa_nen"
        Me.chosa_nen.ReadOnly = True
        Me.chosa_nen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.chosa_nen.Width = 60
        '
        'kanja_id
        '
        Me.kanja_id.DataPropertyName = "kanja_id"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.kanja_id.DefaultCellStyle = DataGridViewCellStyle7
        Me.kanja_id.Frozen = True
        Me.kanja_id.HeaderText = "患者ＩＤ"
        Me.kanja_id.Name = "kanja_id"
        Me.kanja_id.ReadOnly = True
        Me.kanja_id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.kanja_id.Width = 80
        '
        'eda_no
        '
        Me.eda_no.DataPropertyName = "eda_no"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.eda_no.DefaultCellStyle = DataGridViewCellStyle8
        Me.eda_no.Frozen = True
        Me.eda_no.HeaderText = "枝番"
        Me.eda_no.Name = "eda_no"
        Me.eda_no.ReadOnly = True
        Me.eda_no.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.eda_no.Width = 40
        '
        'tanja_nm
        '
        Me.tanja_nm.DataPropertyName = "kanja_nm"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.Format = "g"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.tanja_nm.DefaultCellStyle = DataGridViewCellStyle9
        Me.tanja_nm.Frozen = True
        Me.tanja_nm.HeaderText = "氏名"
        Me.tanja_nm.Name = "tanja_nm"
        Me.tanja_nm.ReadOnly = True
        Me.tanja_nm.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tanja_nm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.tanja_nm.Width = 200
        '
        'kanja_kana
        '
        Me.kanja_kana.DataPropertyName = "kanja_kana"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.kanja_kana.DefaultCellStyle = DataGridViewCellStyle10
        Me.kanja_kana.Frozen = True
        Me.kanja_kana.HeaderText = "カナ"
        Me.kanja_kana.Name = "kanja_kana"
        Me.kanja_kana.ReadOnly = True
        Me.kanja_kana.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.kanja_kana.Width = 200
        '
        'seibetsu_nm
        '
        Me.seibetsu_nm.DataPropertyName = "seibetsu_nm"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.seibetsu_nm.DefaultCellStyle = DataGridViewCellStyle11
        Me.seibetsu_nm.HeaderText = "性別"
        Me.seibetsu_nm.Name = "seibetsu_nm"
        Me.seibetsu_nm.ReadOnly = True
        Me.seibetsu_nm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.seibetsu_nm.Width = 50
        '
        'birth_ymd
        '
        Me.birth_ymd.DataPropertyName = "birth_ymd"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = "d"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.birth_ymd.DefaultCellStyle = DataGridViewCellStyle12
        Me.birth_ymd.HeaderText = "生年月日"
        Me.birth_ymd.Mask = "0000/00/00"
        Me.birth_ymd.Name = "birth_ymd"
        Me.birth_ymd.ReadOnly = True
        Me.birth_ymd.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'chosa_ymd
        '
        Me.chosa_ymd.DataPropertyName = "chosa_ymd"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = Nothing
        Me.chosa_ymd.DefaultCellStyle = DataGridViewCellStyle2
        Me.chosa_ymd.HeaderText = "調査年月日"
        Me.chosa_ymd.Mask = "0000/00/00"
        Me.chosa_ymd.Name = "chosa_ymd"
        Me.chosa_ymd.ReadOnly = True
        '
        'KanjaSelf02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(873, 537)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgvMeisai)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbaMenu)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KanjaSelf02"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "患者ID検索"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvMeisai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mglMenu As System.Windows.Forms.ImageList
    Friend WithEvents tbaMenu As System.Windows.Forms.ToolBar
    Friend WithEvents tbaMenuEnd As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSp1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuClr As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSp2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaMenuSel As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents uctKanjaKana As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents uctKanjaNm As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents cmdSelStart As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dgvMeisai As ShogaiHyoka.UserCtrl.UnionHeaderGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uctChosaNen As ShogaiHyoka.UserCtrl.RestrictedTextBox
    Friend WithEvents chosa_nen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kanja_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eda_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tanja_nm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kanja_kana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents seibetsu_nm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend birth_ymd As ShogaiHyoka.UserCtrl.UnionHeaderGridView.ucdTextBoxColumn
    Friend chosa_ymd As ShogaiHyoka.UserCtrl.UnionHeaderGridView.ucdTextBoxColumn

End Class
