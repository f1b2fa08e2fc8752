Partial Class HyokaInputf011
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Q010PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ010 = New System.Windows.Forms.TableLayoutPanel
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Q010Heading = New System.Windows.Forms.Label
        Me.Q010Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ010_0 = New System.Windows.Forms.RadioButton
        Me.optQ010_2 = New System.Windows.Forms.RadioButton
        Me.optQ010_1 = New System.Windows.Forms.RadioButton
        Me.Q010Panel = New System.Windows.Forms.Panel
        Me.Q020Panel = New System.Windows.Forms.Panel
        Me.Q020PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ020 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Q020Heading = New System.Windows.Forms.Label
        Me.Question020Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ020_0 = New System.Windows.Forms.RadioButton
        Me.optQ020_2 = New System.Windows.Forms.RadioButton
        Me.optQ020_1 = New System.Windows.Forms.RadioButton
        Me.Q030Panel = New System.Windows.Forms.Panel
        Me.Q030PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ030 = New System.Windows.Forms.TableLayoutPanel
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Q030Heading = New System.Windows.Forms.Label
        Me.Q030Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ030_0 = New System.Windows.Forms.RadioButton
        Me.optQ030_2 = New System.Windows.Forms.RadioButton
        Me.optQ030_1 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.Q040Panel = New System.Windows.Forms.Panel
        Me.Q040PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ040 = New System.Windows.Forms.TableLayoutPanel
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Q040Heading = New System.Windows.Forms.Label
        Me.Q040Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ040_0 = New System.Windows.Forms.RadioButton
        Me.optQ040_2 = New System.Windows.Forms.RadioButton
        Me.optQ040_1 = New System.Windows.Forms.RadioButton
        Me.Q050Panel = New System.Windows.Forms.Panel
        Me.Q050PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ050 = New System.Windows.Forms.TableLayoutPanel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Q050Heading = New System.Windows.Forms.Label
        Me.Q050Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ050_0 = New System.Windows.Forms.RadioButton
        Me.optQ050_2 = New System.Windows.Forms.RadioButton
        Me.optQ050_1 = New System.Windows.Forms.RadioButton
        Me.Q051Panel = New System.Windows.Forms.Panel
        Me.Q051PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Question051Label = New System.Windows.Forms.Label
        Me.Question051Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ051_0 = New System.Windows.Forms.RadioButton
        Me.optQ051_2 = New System.Windows.Forms.RadioButton
        Me.optQ051_1 = New System.Windows.Forms.RadioButton
        Me.Question060Panel = New System.Windows.Forms.Panel
        Me.Question060PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ060 = New System.Windows.Forms.TableLayoutPanel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Question060Label = New System.Windows.Forms.Label
        Me.Question060Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ060_0 = New System.Windows.Forms.RadioButton
        Me.optQ060_2 = New System.Windows.Forms.RadioButton
        Me.optQ060_1 = New System.Windows.Forms.RadioButton
        Me.Question070Panel = New System.Windows.Forms.Panel
        Me.Question070PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ070 = New System.Windows.Forms.TableLayoutPanel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Question070Label = New System.Windows.Forms.Label
        Me.Question070Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ070_0 = New System.Windows.Forms.RadioButton
        Me.optQ070_2 = New System.Windows.Forms.RadioButton
        Me.optQ070_1 = New System.Windows.Forms.RadioButton
        Me.Question080Panel = New System.Windows.Forms.Panel
        Me.Question080PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ080 = New System.Windows.Forms.TableLayoutPanel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Question080Label = New System.Windows.Forms.Label
        Me.Question080Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ080_0 = New System.Windows.Forms.RadioButton
        Me.optQ080_2 = New System.Windows.Forms.RadioButton
        Me.optQ080_1 = New System.Windows.Forms.RadioButton
        Me.Question090Panel = New System.Windows.Forms.Panel
        Me.Question090PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ090 = New System.Windows.Forms.TableLayoutPanel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Question090Label = New System.Windows.Forms.Label
        Me.Question090Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ090_0 = New System.Windows.Forms.RadioButton
        Me.optQ090_2 = New System.Windows.Forms.RadioButton
        Me.optQ090_1 = New System.Windows.Forms.RadioButton
        Me.Question100Panel = New System.Windows.Forms.Panel
        Me.Question100PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ100 = New System.Windows.Forms.TableLayoutPanel
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Question100Label = New System.Windows.Forms.Label
        Me.Question100Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ100_0 = New System.Windows.Forms.RadioButton
        Me.optQ100_2 = New System.Windows.Forms.RadioButton
        Me.optQ100_1 = New System.Windows.Forms.RadioButton
        Me.pnlQ110 = New System.Windows.Forms.Panel
        Me.tlpPnlQ110 = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ110 = New System.Windows.Forms.TableLayoutPanel
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.lblQ110 = New System.Windows.Forms.Label
        Me.tlpQ110 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ110_0 = New System.Windows.Forms.RadioButton
        Me.optQ110_2 = New System.Windows.Forms.RadioButton
        Me.optQ110_1 = New System.Windows.Forms.RadioButton
        Me.pnlQ120 = New System.Windows.Forms.Panel
        Me.tlpPnlQ120 = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ120 = New System.Windows.Forms.TableLayoutPanel
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.lblQ120 = New System.Windows.Forms.Label
        Me.tlpQ120 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ120_0 = New System.Windows.Forms.RadioButton
        Me.optQ120_2 = New System.Windows.Forms.RadioButton
        Me.optQ120_1 = New System.Windows.Forms.RadioButton
        Me.pnlQ121 = New System.Windows.Forms.Panel
        Me.tlpPnlQ121 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ121 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.tlpQ121 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ121_0 = New System.Windows.Forms.RadioButton
        Me.optQ121_2 = New System.Windows.Forms.RadioButton
        Me.optQ121_1 = New System.Windows.Forms.RadioButton
        Me.pnlQ130 = New System.Windows.Forms.Panel
        Me.tlpPnlQ130 = New System.Windows.Forms.TableLayoutPanel
        Me.tlpGuideQ130 = New System.Windows.Forms.TableLayoutPanel
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.lblQ130 = New System.Windows.Forms.Label
        Me.tlpQ130 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ130_0 = New System.Windows.Forms.RadioButton
        Me.optQ130_2 = New System.Windows.Forms.RadioButton
        Me.optQ130_1 = New System.Windows.Forms.RadioButton
        Me.pnlKaiQ130 = New System.Windows.Forms.Panel
        Me.pnlKaiQ040 = New System.Windows.Forms.Panel
        Me.pnlKaiQ010 = New System.Windows.Forms.Panel
        Me.pnlKaiQ020 = New System.Windows.Forms.Panel
        Me.pnlKaiQ030 = New System.Windows.Forms.Panel
        Me.pnlKaiQ050 = New System.Windows.Forms.Panel
        Me.pnlKaiQ051 = New System.Windows.Forms.Panel
        Me.pnlKaiQ060 = New System.Windows.Forms.Panel
        Me.pnlKaiQ070 = New System.Windows.Forms.Panel
        Me.pnlKaiQ080 = New System.Windows.Forms.Panel
        Me.pnlKaiQ090 = New System.Windows.Forms.Panel
        Me.pnlKaiQ100 = New System.Windows.Forms.Panel
        Me.pnlKaiQ110 = New System.Windows.Forms.Panel
        Me.pnlKaiQ120 = New System.Windows.Forms.Panel
        Me.pnlKaiQ121 = New System.Windows.Forms.Panel
        Me.pnlKaiQ000 = New System.Windows.Forms.Panel
        Me.Q010PanelLayout.SuspendLayout()
        Me.tlpGuideQ010.SuspendLayout()
        Me.Q010Layout.SuspendLayout()
        Me.Q010Panel.SuspendLayout()
        Me.Q020Panel.SuspendLayout()
        Me.Q020PanelLayout.SuspendLayout()
        Me.tlpGuideQ020.SuspendLayout()
        Me.Question020Layout.SuspendLayout()
        Me.Q030Panel.SuspendLayout()
        Me.Q030PanelLayout.SuspendLayout()
        Me.tlpGuideQ030.SuspendLayout()
        Me.Q030Layout.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.Q040Panel.SuspendLayout()
        Me.Q040PanelLayout.SuspendLayout()
        Me.tlpGuideQ040.SuspendLayout()
        Me.Q040Layout.SuspendLayout()
        Me.Q050Panel.SuspendLayout()
        Me.Q050PanelLayout.SuspendLayout()
        Me.tlpGuideQ050.SuspendLayout()
        Me.Q050Layout.SuspendLayout()
        Me.Q051Panel.SuspendLayout()
        Me.Q051PanelLayout.SuspendLayout()
        Me.Question051Layout.SuspendLayout()
        Me.Question060Panel.SuspendLayout()
        Me.Question060PanelLayout.SuspendLayout()
        Me.tlpGuideQ060.SuspendLayout()
        Me.Question060Layout.SuspendLayout()
        Me.Question070Panel.SuspendLayout()
        Me.Question070PanelLayout.SuspendLayout()
        Me.tlpGuideQ070.SuspendLayout()
        Me.Question070Layout.SuspendLayout()
        Me.Question080Panel.SuspendLayout()
        Me.Question080PanelLayout.SuspendLayout()
        Me.tlpGuideQ080.SuspendLayout()
        Me.Question080Layout.SuspendLayout()
        Me.Question090Panel.SuspendLayout()
        Me.Question090PanelLayout.SuspendLayout()
        Me.tlpGuideQ090.SuspendLayout()
        Me.Question090Layout.SuspendLayout()
        Me.Question100Panel.SuspendLayout()
        Me.Question100PanelLayout.SuspendLayout()
        Me.tlpGuideQ100.SuspendLayout()
        Me.Question100Layout.SuspendLayout()
        Me.pnlQ110.SuspendLayout()
        Me.tlpPnlQ110.SuspendLayout()
        Me.tlpGuideQ110.SuspendLayout()
        Me.tlpQ110.SuspendLayout()
        Me.pnlQ120.SuspendLayout()
        Me.tlpPnlQ120.SuspendLayout()
        Me.tlpGuideQ120.SuspendLayout()
        Me.tlpQ120.SuspendLayout()
        Me.pnlQ121.SuspendLayout()
        Me.tlpPnlQ121.SuspendLayout()
        Me.tlpQ121.SuspendLayout()
        Me.pnlQ130.SuspendLayout()
        Me.tlpPnlQ130.SuspendLayout()
        Me.tlpGuideQ130.SuspendLayout()
        Me.tlpQ130.SuspendLayout()
        Me.SuspendLayout()
        '
        'Q010PanelLayout
        '
        Me.Q010PanelLayout.ColumnCount = 2
        Me.Q010PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q010PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q010PanelLayout.Controls.Add(Me.tlpGuideQ010, 1, 2)
        Me.Q010PanelLayout.Controls.Add(Me.Q010Heading, 0, 0)
        Me.Q010PanelLayout.Controls.Add(Me.Q010Layout, 1, 1)
        Me.Q010PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q010PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q010PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q010PanelLayout.Name = "tlpPnlQ010"
        Me.Q010PanelLayout.RowCount = 3
        Me.Q010PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Q010PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Q010PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Q010PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q010PanelLayout.TabIndex = 17
        '
        'tlpGuideQ010
        '
        Me.tlpGuideQ010.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ010.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ010.ColumnCount = 2
        Me.tlpGuideQ010.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ010.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ010.Controls.Add(Me.Label40, 1, 2)
        Me.tlpGuideQ010.Controls.Add(Me.Label39, 1, 1)
        Me.tlpGuideQ010.Controls.Add(Me.Label37, 0, 2)
        Me.tlpGuideQ010.Controls.Add(Me.Label7, 0, 0)
        Me.tlpGuideQ010.Controls.Add(Me.Label36, 0, 1)
        Me.tlpGuideQ010.Controls.Add(Me.Label38, 1, 0)
        Me.tlpGuideQ010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ010.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ010.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ010.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ010.Name = "tlpGuideQ010"
        Me.tlpGuideQ010.RowCount = 3
        Me.tlpGuideQ010.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpGuideQ010.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpGuideQ010.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpGuideQ010.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ010.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(127, 127)
        Me.Label40.Name = "Label40"
        Me.Label40.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label40.Size = New System.Drawing.Size(594, 32)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "自分で食べたり飲んだりできない。または、むせがひどい。"
        '
        'Label39
        '
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(127, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label39.Size = New System.Drawing.Size(594, 62)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "塩や醤油をかけてもらったり、食べやすいようにほぐしてもらったりするがあとはでき" & _
            "る。または、少しむせる。"
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(4, 127)
        Me.Label37.Name = "Label37"
        Me.Label37.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label37.Size = New System.Drawing.Size(116, 32)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "できない"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(116, 62)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "できる"
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(4, 64)
        Me.Label36.Name = "Label36"
        Me.Label36.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label36.Size = New System.Drawing.Size(116, 62)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "少しできる"
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(127, 1)
        Me.Label38.Name = "Label38"
        Me.Label38.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label38.Size = New System.Drawing.Size(594, 62)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "手の届く範囲に食べ物や飲み物が置いてあれば自分で食べたり、飲んだりできる。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "箸の代わりフォークやスプーンを使用してもよ" & _
            "い。"
        '
        'Q010Heading
        '
        Me.Q010Heading.AutoSize = True
        Me.Q010PanelLayout.SetColumnSpan(Me.Q010Heading, 2)
        Me.Q010Heading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q010Heading.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q010Heading.Location = New System.Drawing.Point(5, 5)
        Me.Q010Heading.Margin = New System.Windows.Forms.Padding(5)
        Me.Q010Heading.Name = "lblQ010"
        Me.Q010Heading.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q010Heading.Size = New System.Drawing.Size(753, 45)
        Me.Q010Heading.TabIndex = 5
        Me.Q010Heading.Text = "１．食べる動作"
        '
        'Q010Layout
        '
        Me.Q010Layout.ColumnCount = 3
        Me.Q010Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q010Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q010Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Q010Layout.Controls.Add(Me.optQ010_0, 0, 0)
        Me.Q010Layout.Controls.Add(Me.optQ010_2, 2, 0)
        Me.Q010Layout.Controls.Add(Me.optQ010_1, 1, 0)
        Me.Q010Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q010Layout.Location = New System.Drawing.Point(41, 58)
        Me.Q010Layout.Name = "tlpQ010"
        Me.Q010Layout.RowCount = 1
        Me.Q010Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Q010Layout.Size = New System.Drawing.Size(719, 27)
        Me.Q010Layout.TabIndex = 6
        '
        'optQ010_0
        '
        Me.optQ010_0.AutoSize = True
        Me.optQ010_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ010_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ010_0.Name = "optQ010_0"
        Me.optQ010_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ010_0.TabIndex = 4
        Me.optQ010_0.Tag = "10"
        Me.optQ010_0.Text = "できる(10)"
        Me.optQ010_0.UseVisualStyleBackColor = True
        '
        'optQ010_2
        '
        Me.optQ010_2.AutoSize = True
        Me.optQ010_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ010_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ010_2.Name = "optQ010_2"
        Me.optQ010_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ010_2.TabIndex = 6
        Me.optQ010_2.Tag = "0"
        Me.optQ010_2.Text = "できない(0)"
        Me.optQ010_2.UseVisualStyleBackColor = True
        '
        'optQ010_1
        '
        Me.optQ010_1.AutoSize = True
        Me.optQ010_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ010_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ010_1.Name = "optQ010_1"
        Me.optQ010_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ010_1.TabIndex = 5
        Me.optQ010_1.Tag = "5"
        Me.optQ010_1.Text = "少しできる(5)"
        Me.optQ010_1.UseVisualStyleBackColor = True
        '
        'Q010Panel
        '
        Me.Q010Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Q010Panel.Controls.Add(Me.Q010PanelLayout)
        Me.Q010Panel.Location = New System.Drawing.Point(17, 10)
        Me.Q010Panel.Name = "pnlQ010"
        Me.Q010Panel.Size = New System.Drawing.Size(765, 250)
        Me.Q010Panel.TabIndex = 18
        '
        'Q020Panel
        '
        Me.Q020Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Q020Panel.Controls.Add(Me.Q020PanelLayout)
        Me.Q020Panel.Location = New System.Drawing.Point(17, 280)
        Me.Q020Panel.Name = "pnlQ020"
        Me.Q020Panel.Size = New System.Drawing.Size(765, 250)
        Me.Q020Panel.TabIndex = 19
        '
        'Q020PanelLayout
        '
        Me.Q020PanelLayout.ColumnCount = 2
        Me.Q020PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q020PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q020PanelLayout.Controls.Add(Me.tlpGuideQ020, 1, 2)
        Me.Q020PanelLayout.Controls.Add(Me.Q020Heading, 0, 0)
        Me.Q020PanelLayout.Controls.Add(Me.Question020Layout, 1, 1)
        Me.Q020PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q020PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q020PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q020PanelLayout.Name = "tlpPnlQ020"
        Me.Q020PanelLayout.RowCount = 3
        Me.Q020PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Q020PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Q020PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Q020PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q020PanelLayout.TabIndex = 17
        '
        'tlpGuideQ020
        '
        Me.tlpGuideQ020.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ020.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ020.ColumnCount = 2
        Me.tlpGuideQ020.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ020.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ020.Controls.Add(Me.Label1, 1, 2)
        Me.tlpGuideQ020.Controls.Add(Me.Label2, 1, 1)
        Me.tlpGuideQ020.Controls.Add(Me.Label3, 0, 2)
        Me.tlpGuideQ020.Controls.Add(Me.Label4, 0, 0)
        Me.tlpGuideQ020.Controls.Add(Me.Label5, 0, 1)
        Me.tlpGuideQ020.Controls.Add(Me.Label6, 1, 0)
        Me.tlpGuideQ020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ020.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ020.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ020.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ020.Name = "tlpGuideQ020"
        Me.tlpGuideQ020.RowCount = 3
        Me.tlpGuideQ020.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ020.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ020.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ020.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ020.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(127, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(594, 54)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "半分未満しかできない。"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(127, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(594, 51)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "半分以上はできるが、全部はできない。"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(116, 54)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "できない"
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(116, 51)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "できる"
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(116, 51)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "少しできる"
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(127, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(594, 51)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "すべての動作ができる。"
        '
        'Q020Heading
        '
        Me.Q020Heading.AutoSize = True
        Me.Q020PanelLayout.SetColumnSpan(Me.Q020Heading, 2)
        Me.Q020Heading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q020Heading.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q020Heading.Location = New System.Drawing.Point(5, 5)
        Me.Q020Heading.Margin = New System.Windows.Forms.Padding(5)
        Me.Q020Heading.Name = "lblQ020"
        Me.Q020Heading.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q020Heading.Size = New System.Drawing.Size(753, 45)
        Me.Q020Heading.TabIndex = 5
        Me.Q020Heading.Text = "２．洗面、整髪、歯磨き、手洗い" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　(必要があれば)髭そりまたは化粧の動作"
        '
        'Question020Layout
        '
        Me.Question020Layout.ColumnCount = 3
        Me.Question020Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question020Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question020Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question020Layout.Controls.Add(Me.optQ020_0, 0, 0)
        Me.Question020Layout.Controls.Add(Me.optQ020_2, 2, 0)
        Me.Question020Layout.Controls.Add(Me.optQ020_1, 1, 0)
        Me.Question020Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question020Layout.Location = New System.Drawing.Point(41, 58)
        Me.Question020Layout.Name = "tlpQ020"
        Me.Question020Layout.RowCount = 1
        Me.Question020Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Question020Layout.Size = New System.Drawing.Size(719, 27)
        Me.Question020Layout.TabIndex = 6
        Me.Question020Layout.Tag = ""
        '
        'optQ020_0
        '
        Me.optQ020_0.AutoSize = True
        Me.optQ020_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ020_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ020_0.Name = "optQ020_0"
        Me.optQ020_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ020_0.TabIndex = 4
        Me.optQ020_0.Tag = "5"
        Me.optQ020_0.Text = "できる(5)"
        Me.optQ020_0.UseVisualStyleBackColor = True
        '
        'optQ020_2
        '
        Me.optQ020_2.AutoSize = True
        Me.optQ020_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ020_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ020_2.Name = "optQ020_2"
        Me.optQ020_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ020_2.TabIndex = 6
        Me.optQ020_2.Tag = "0"
        Me.optQ020_2.Text = "できない(0)"
        Me.optQ020_2.UseVisualStyleBackColor = True
        '
        'optQ020_1
        '
        Me.optQ020_1.AutoSize = True
        Me.optQ020_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ020_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ020_1.Name = "optQ020_1"
        Me.optQ020_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ020_1.TabIndex = 5
        Me.optQ020_1.Tag = "3"
        Me.optQ020_1.Text = "少しできる(3)"
        Me.optQ020_1.UseVisualStyleBackColor = True
        '
        'Q030Panel
        '
        Me.Q030Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Q030Panel.Controls.Add(Me.Q030PanelLayout)
        Me.Q030Panel.Location = New System.Drawing.Point(17, 550)
        Me.Q030Panel.Name = "pnlQ030"
        Me.Q030Panel.Size = New System.Drawing.Size(765, 250)
        Me.Q030Panel.TabIndex = 20
        '
        'Q030PanelLayout
        '
        Me.Q030PanelLayout.ColumnCount = 2
        Me.Q030PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q030PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q030PanelLayout.Controls.Add(Me.tlpGuideQ030, 1, 2)
        Me.Q030PanelLayout.Controls.Add(Me.Q030Heading, 0, 0)
        Me.Q030PanelLayout.Controls.Add(Me.Q030Layout, 1, 1)
        Me.Q030PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q030PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q030PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q030PanelLayout.Name = "tlpPnlQ030"
        Me.Q030PanelLayout.RowCount = 3
        Me.Q030PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Q030PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Q030PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Q030PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q030PanelLayout.TabIndex = 17
        '
        'tlpGuideQ030
        '
        Me.tlpGuideQ030.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ030.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ030.ColumnCount = 2
        Me.tlpGuideQ030.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ030.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ030.Controls.Add(Me.Label41, 1, 2)
        Me.tlpGuideQ030.Controls.Add(Me.Label42, 1, 1)
        Me.tlpGuideQ030.Controls.Add(Me.Label43, 0, 2)
        Me.tlpGuideQ030.Controls.Add(Me.Label44, 0, 0)
        Me.tlpGuideQ030.Controls.Add(Me.Label45, 0, 1)
        Me.tlpGuideQ030.Controls.Add(Me.Label46, 1, 0)
        Me.tlpGuideQ030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ030.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ030.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ030.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ030.Name = "tlpGuideQ030"
        Me.tlpGuideQ030.RowCount = 3
        Me.tlpGuideQ030.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGuideQ030.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpGuideQ030.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpGuideQ030.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ030.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(127, 120)
        Me.Label41.Name = "Label41"
        Me.Label41.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label41.Size = New System.Drawing.Size(594, 39)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "半分未満しかできない。"
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(127, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label42.Size = New System.Drawing.Size(594, 39)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "お風呂の動作の半分以上はできるが、全部はできない。"
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(4, 120)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label43.Size = New System.Drawing.Size(116, 39)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "できない"
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(4, 1)
        Me.Label44.Name = "Label44"
        Me.Label44.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label44.Size = New System.Drawing.Size(116, 78)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "できる"
        '
        'Label45
        '
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 80)
        Me.Label45.Name = "Label45"
        Me.Label45.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label45.Size = New System.Drawing.Size(116, 39)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "少しできる"
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(127, 1)
        Me.Label46.Name = "Label46"
        Me.Label46.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label46.Size = New System.Drawing.Size(594, 78)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "タオル、スポンジなどを用いて体を洗い、流し、拭くことができる。シャワーを用いて" & _
            "もよい。浴槽の出入りの動作はこれに含めない。"
        '
        'Q030Heading
        '
        Me.Q030Heading.AutoSize = True
        Me.Q030PanelLayout.SetColumnSpan(Me.Q030Heading, 2)
        Me.Q030Heading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q030Heading.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q030Heading.Location = New System.Drawing.Point(5, 5)
        Me.Q030Heading.Margin = New System.Windows.Forms.Padding(5)
        Me.Q030Heading.Name = "lblQ030"
        Me.Q030Heading.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q030Heading.Size = New System.Drawing.Size(753, 45)
        Me.Q030Heading.TabIndex = 5
        Me.Q030Heading.Text = "３．お風呂の動作"
        '
        'Q030Layout
        '
        Me.Q030Layout.ColumnCount = 3
        Me.Q030Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q030Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q030Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Q030Layout.Controls.Add(Me.optQ030_0, 0, 0)
        Me.Q030Layout.Controls.Add(Me.optQ030_2, 2, 0)
        Me.Q030Layout.Controls.Add(Me.optQ030_1, 1, 0)
        Me.Q030Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q030Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q030Layout.Location = New System.Drawing.Point(41, 58)
        Me.Q030Layout.Name = "tlpQ030"
        Me.Q030Layout.RowCount = 1
        Me.Q030Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Q030Layout.Size = New System.Drawing.Size(719, 27)
        Me.Q030Layout.TabIndex = 6
        '
        'optQ030_0
        '
        Me.optQ030_0.AutoSize = True
        Me.optQ030_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ030_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ030_0.Name = "optQ030_0"
        Me.optQ030_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ030_0.TabIndex = 4
        Me.optQ030_0.Tag = "5"
        Me.optQ030_0.Text = "できる(5)"
        Me.optQ030_0.UseVisualStyleBackColor = True
        '
        'optQ030_2
        '
        Me.optQ030_2.AutoSize = True
        Me.optQ030_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ030_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ030_2.Name = "optQ030_2"
        Me.optQ030_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ030_2.TabIndex = 6
        Me.optQ030_2.Tag = "0"
        Me.optQ030_2.Text = "できない(0)"
        Me.optQ030_2.UseVisualStyleBackColor = True
        '
        'optQ030_1
        '
        Me.optQ030_1.AutoSize = True
        Me.optQ030_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ030_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ030_1.Name = "optQ030_1"
        Me.optQ030_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ030_1.TabIndex = 5
        Me.optQ030_1.Tag = "3"
        Me.optQ030_1.Text = "少しできる(3)"
        Me.optQ030_1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 400.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.TableLayoutPanel15, 1, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label53, 0, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel15.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel14.SetColumnSpan(Me.TableLayoutPanel15, 2)
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.12298!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 81.87702!))
        Me.TableLayoutPanel15.Controls.Add(Me.Label47, 1, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.Label48, 1, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.Label49, 0, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.Label50, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label51, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.Label52, 1, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(100, 20)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 3
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(600, 80)
        Me.TableLayoutPanel15.TabIndex = 1
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(113, 60)
        Me.Label47.Name = "Label47"
        Me.Label47.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label47.Size = New System.Drawing.Size(483, 19)
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "半分未満しかできない。"
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(113, 40)
        Me.Label48.Name = "Label48"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
