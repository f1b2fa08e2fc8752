Partial Public Class HyokaInputf031
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpPnlQ010 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblQ010 = New System.Windows.Forms.Label()
        Me.Question010Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ010_4 = New System.Windows.Forms.RadioButton()
        Me.optQ010_2 = New System.Windows.Forms.RadioButton()
        Me.optQ010_0 = New System.Windows.Forms.RadioButton()
        Me.optQ010_1 = New System.Windows.Forms.RadioButton()
        Me.optQ010_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ010 = New System.Windows.Forms.Panel()
        Me.pnlQ020 = New System.Windows.Forms.Panel()
        Me.tlpPnlQ020 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblQ020 = New System.Windows.Forms.Label()
        Me.Question020Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ020_4 = New System.Windows.Forms.RadioButton()
        Me.optQ020_2 = New System.Windows.Forms.RadioButton()
        Me.optQ020_0 = New System.Windows.Forms.RadioButton()
        Me.optQ020_1 = New System.Windows.Forms.RadioButton()
        Me.optQ020_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ030 = New System.Windows.Forms.Panel()
        Me.tlpPnlQ030 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblQ030 = New System.Windows.Forms.Label()
        Me.Question030Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ030_4 = New System.Windows.Forms.RadioButton()
        Me.optQ030_2 = New System.Windows.Forms.RadioButton()
        Me.optQ030_0 = New System.Windows.Forms.RadioButton()
        Me.optQ030_1 = New System.Windows.Forms.RadioButton()
        Me.optQ030_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ040 = New System.Windows.Forms.Panel()
        Me.tlpPnlQ040 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblQ040 = New System.Windows.Forms.Label()
        Me.Question040Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ040_4 = New System.Windows.Forms.RadioButton()
        Me.optQ040_2 = New System.Windows.Forms.RadioButton()
        Me.optQ040_0 = New System.Windows.Forms.RadioButton()
        Me.optQ040_1 = New System.Windows.Forms.RadioButton()
        Me.optQ040_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ050 = New System.Windows.Forms.Panel()
        Me.tlpPnlQ050 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblQ050 = New System.Windows.Forms.Label()
        Me.Question050Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ050_4 = New System.Windows.Forms.RadioButton()
        Me.optQ050_2 = New System.Windows.Forms.RadioButton()
        Me.optQ050_0 = New System.Windows.Forms.RadioButton()
        Me.optQ050_1 = New System.Windows.Forms.RadioButton()
        Me.optQ050_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ060 = New System.Windows.Forms.Panel()
        Me.Question060OuterPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Question060Label = New System.Windows.Forms.Label()
        Me.Question060Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ060_4 = New System.Windows.Forms.RadioButton()
        Me.optQ060_2 = New System.Windows.Forms.RadioButton()
        Me.optQ060_0 = New System.Windows.Forms.RadioButton()
        Me.optQ060_1 = New System.Windows.Forms.RadioButton()
        Me.optQ060_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ070 = New System.Windows.Forms.Panel()
        Me.Question070OuterPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Question070Label = New System.Windows.Forms.Label()
        Me.Question070Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ070_4 = New System.Windows.Forms.RadioButton()
        Me.optQ070_2 = New System.Windows.Forms.RadioButton()
        Me.optQ070_0 = New System.Windows.Forms.RadioButton()
        Me.optQ070_1 = New System.Windows.Forms.RadioButton()
        Me.optQ070_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ080 = New System.Windows.Forms.Panel()
        Me.Question080OuterPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Question080Label = New System.Windows.Forms.Label()
        Me.Question080Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ080_4 = New System.Windows.Forms.RadioButton()
        Me.optQ080_2 = New System.Windows.Forms.RadioButton()
        Me.optQ080_0 = New System.Windows.Forms.RadioButton()
        Me.optQ080_1 = New System.Windows.Forms.RadioButton()
        Me.optQ080_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ090 = New System.Windows.Forms.Panel()
        Me.Question090OuterPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Question090Label = New System.Windows.Forms.Label()
        Me.Question090Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ090_4 = New System.Windows.Forms.RadioButton()
        Me.optQ090_2 = New System.Windows.Forms.RadioButton()
        Me.optQ090_0 = New System.Windows.Forms.RadioButton()
        Me.optQ090_1 = New System.Windows.Forms.RadioButton()
        Me.optQ090_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ100 = New System.Windows.Forms.Panel()
        Me.Question100OuterPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Question100Label = New System.Windows.Forms.Label()
        Me.Question100Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ100_4 = New System.Windows.Forms.RadioButton()
        Me.optQ100_2 = New System.Windows.Forms.RadioButton()
        Me.optQ100_0 = New System.Windows.Forms.RadioButton()
        Me.optQ100_1 = New System.Windows.Forms.RadioButton()
        Me.optQ100_3 = New System.Windows.Forms.RadioButton()
        Me.pnlQ110 = New System.Windows.Forms.Panel()
        Me.Question110OuterPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Question110Label = New System.Windows.Forms.Label()
        Me.Question110Layout = New System.Windows.Forms.TableLayoutPanel()
        Me.optQ110_4 = New System.Windows.Forms.RadioButton()
        Me.optQ110_2 = New System.Windows.Forms.RadioButton()
        Me.optQ110_0 = New System.Windows.Forms.RadioButton()
        Me.optQ110_1 = New System.Windows.Forms.RadioButton()
        Me.optQ110_3 = New System.Windows.Forms.RadioButton()
        Me.pnlKaiQ040 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ010 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ020 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ030 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ050 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ060 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ070 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ080 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ090 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ100 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ110 = New System.Windows.Forms.Panel()
        Me.pnlKaiQ000 = New System.Windows.Forms.Panel()
        Me.tlpPnlQ010.SuspendLayout()
        Me.Question010Layout.SuspendLayout()
        Me.pnlQ010.SuspendLayout()
        Me.pnlQ020.SuspendLayout()
        Me.tlpPnlQ020.SuspendLayout()
        Me.Question020Layout.SuspendLayout()
        Me.pnlQ030.SuspendLayout()
        Me.tlpPnlQ030.SuspendLayout()
        Me.Question030Layout.SuspendLayout()
        Me.pnlQ040.SuspendLayout()
        Me.tlpPnlQ040.SuspendLayout()
        Me.Question040Layout.SuspendLayout()
        Me.pnlQ050.SuspendLayout()
        Me.tlpPnlQ050.SuspendLayout()
        Me.Question050Layout.SuspendLayout()
        Me.pnlQ060.SuspendLayout()
        Me.Question060OuterPanel.SuspendLayout()
        Me.Question060Layout.SuspendLayout()
        Me.pnlQ070.SuspendLayout()
        Me.Question070OuterPanel.SuspendLayout()
        Me.Question070Layout.SuspendLayout()
        Me.pnlQ080.SuspendLayout()
        Me.Question080OuterPanel.SuspendLayout()
        Me.Question080Layout.SuspendLayout()
        Me.pnlQ090.SuspendLayout()
        Me.Question090OuterPanel.SuspendLayout()
        Me.Question090Layout.SuspendLayout()
        Me.pnlQ100.SuspendLayout()
        Me.Question100OuterPanel.SuspendLayout()
        Me.Question100Layout.SuspendLayout()
        Me.pnlQ110.SuspendLayout()
        Me.Question110OuterPanel.SuspendLayout()
        Me.Question110Layout.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPnlQ010
        '
        Me.tlpPnlQ010.ColumnCount = 2
        Me.tlpPnlQ010.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ010.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ010.Controls.Add(Me.lblQ010, 0, 0)
        Me.tlpPnlQ010.Controls.Add(Me.Question010Layout, 1, 1)
        Me.tlpPnlQ010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ010.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ010.Name = "tlpPnlQ010"
        Me.tlpPnlQ010.RowCount = 2
        Me.tlpPnlQ010.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ010.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ010.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ010.TabIndex = 17
        '
        'lblQ010
        '
        Me.lblQ010.AutoSize = True
        Me.tlpPnlQ010.SetColumnSpan(Me.lblQ010, 2)
        Me.lblQ010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ010.Location = New System.Drawing.Point(5, 5)
        Me.lblQ010.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ010.Name = "lblQ010"
        Me.lblQ010.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ010.Size = New System.Drawing.Size(753, 73)
        Me.lblQ010.TabIndex = 5
        Me.lblQ010.Text = "１．体の健康"
        '
        'Question010Layout
        '
        Me.Question010Layout.ColumnCount = 2
        Me.Question010Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question010Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question010Layout.Controls.Add(Me.optQ010_4, 0, 2)
        Me.Question010Layout.Controls.Add(Me.optQ010_2, 0, 1)
        Me.Question010Layout.Controls.Add(Me.optQ010_0, 0, 0)
        Me.Question010Layout.Controls.Add(Me.optQ010_1, 1, 0)
        Me.Question010Layout.Controls.Add(Me.optQ010_3, 1, 1)
        Me.Question010Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question010Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question010Layout.Name = "tlpQ010"
        Me.Question010Layout.RowCount = 3
        Me.Question010Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question010Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question010Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question010Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question010Layout.TabIndex = 6
        '
        'optQ010_4
        '
        Me.optQ010_4.AutoSize = True
        Me.optQ010_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ010_4.Name = "optQ010_4"
        Me.optQ010_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ010_4.TabIndex = 4
        Me.optQ010_4.Tag = "1"
        Me.optQ010_4.Text = "不満足。(1)"
        Me.optQ010_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_4.UseVisualStyleBackColor = True
        '
        'optQ010_2
        '
        Me.optQ010_2.AutoSize = True
        Me.optQ010_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ010_2.Name = "optQ010_2"
        Me.optQ010_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ010_2.TabIndex = 2
        Me.optQ010_2.Tag = "3"
        Me.optQ010_2.Text = "どちらでもない。(3)"
        Me.optQ010_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_2.UseVisualStyleBackColor = True
        '
        'optQ010_0
        '
        Me.optQ010_0.AutoSize = True
        Me.optQ010_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ010_0.Name = "optQ010_0"
        Me.optQ010_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ010_0.TabIndex = 0
        Me.optQ010_0.Tag = "5"
        Me.optQ010_0.Text = "満足。(5)"
        Me.optQ010_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_0.UseVisualStyleBackColor = True
        '
        'optQ010_1
        '
        Me.optQ010_1.AutoSize = True
        Me.optQ010_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ010_1.Name = "optQ010_1"
        Me.optQ010_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ010_1.TabIndex = 1
        Me.optQ010_1.Tag = "4"
        Me.optQ010_1.Text = "やや満足。(4)"
        Me.optQ010_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_1.UseVisualStyleBackColor = True
        '
        'optQ010_3
        '
        Me.optQ010_3.AutoSize = True
        Me.optQ010_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ010_3.Name = "optQ010_3"
        Me.optQ010_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ010_3.TabIndex = 3
        Me.optQ010_3.Tag = "2"
        Me.optQ010_3.Text = "やや不満足。(2)"
        Me.optQ010_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_3.UseVisualStyleBackColor = True
        '
        'pnlQ010
        '
        Me.pnlQ010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ010.Controls.Add(Me.tlpPnlQ010)
        Me.pnlQ010.Location = New System.Drawing.Point(17, 10)
        Me.pnlQ010.Name = "pnlQ010"
        Me.pnlQ010.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ010.TabIndex = 18
        '
        'pnlQ020
        '
        Me.pnlQ020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ020.Controls.Add(Me.tlpPnlQ020)
        Me.pnlQ020.Location = New System.Drawing.Point(17, 280)
        Me.pnlQ020.Name = "pnlQ020"
        Me.pnlQ020.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ020.TabIndex = 19
        '
        'tlpPnlQ020
        '
        Me.tlpPnlQ020.ColumnCount = 2
        Me.tlpPnlQ020.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ020.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ020.Controls.Add(Me.lblQ020, 0, 0)
        Me.tlpPnlQ020.Controls.Add(Me.Question020Layout, 1, 1)
        Me.tlpPnlQ020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ020.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ020.Name = "tlpPnlQ020"
        Me.tlpPnlQ020.RowCount = 2
        Me.tlpPnlQ020.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ020.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ020.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ020.TabIndex = 17
        '
        'lblQ020
        '
        Me.lblQ020.AutoSize = True
        Me.tlpPnlQ020.SetColumnSpan(Me.lblQ020, 2)
        Me.lblQ020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ020.Location = New System.Drawing.Point(5, 5)
        Me.lblQ020.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ020.Name = "lblQ020"
        Me.lblQ020.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ020.Size = New System.Drawing.Size(753, 73)
        Me.lblQ020.TabIndex = 5
        Me.lblQ020.Text = "２．心の状態"
        '
        'Question020Layout
        '
        Me.Question020Layout.ColumnCount = 2
        Me.Question020Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question020Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question020Layout.Controls.Add(Me.optQ020_4, 0, 2)
        Me.Question020Layout.Controls.Add(Me.optQ020_2, 0, 1)
        Me.Question020Layout.Controls.Add(Me.optQ020_0, 0, 0)
        Me.Question020Layout.Controls.Add(Me.optQ020_1, 1, 0)
        Me.Question020Layout.Controls.Add(Me.optQ020_3, 1, 1)
        Me.Question020Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question020Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question020Layout.Name = "tlpQ020"
        Me.Question020Layout.RowCount = 3
        Me.Question020Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question020Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question020Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question020Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question020Layout.TabIndex = 6
        Me.Question020Layout.Tag = ""
        '
        'optQ020_4
        '
        Me.optQ020_4.AutoSize = True
        Me.optQ020_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ020_4.Name = "optQ020_4"
        Me.optQ020_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ020_4.TabIndex = 4
        Me.optQ020_4.Tag = "1"
        Me.optQ020_4.Text = "不満足。(1)"
        Me.optQ020_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_4.UseVisualStyleBackColor = True
        '
        'optQ020_2
        '
        Me.optQ020_2.AutoSize = True
        Me.optQ020_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ020_2.Name = "optQ020_2"
        Me.optQ020_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ020_2.TabIndex = 2
        Me.optQ020_2.Tag = "3"
        Me.optQ020_2.Text = "どちらでもない。(3)"
        Me.optQ020_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_2.UseVisualStyleBackColor = True
        '
        'optQ020_0
        '
        Me.optQ020_0.AutoSize = True
        Me.optQ020_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ020_0.Name = "optQ020_0"
        Me.optQ020_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ020_0.TabIndex = 0
        Me.optQ020_0.Tag = "5"
        Me.optQ020_0.Text = "満足。(5)"
        Me.optQ020_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_0.UseVisualStyleBackColor = True
        '
        'optQ020_1
        '
        Me.optQ020_1.AutoSize = True
        Me.optQ020_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ020_1.Name = "optQ020_1"
        Me.optQ020_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ020_1.TabIndex = 1
        Me.optQ020_1.Tag = "4"
        Me.optQ020_1.Text = "やや満足。(4)"
        Me.optQ020_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_1.UseVisualStyleBackColor = True
        '
        'optQ020_3
        '
        Me.optQ020_3.AutoSize = True
        Me.optQ020_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ020_3.Name = "optQ020_3"
        Me.optQ020_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ020_3.TabIndex = 3
        Me.optQ020_3.Tag = "2"
        Me.optQ020_3.Text = "やや不満足。(2)"
        Me.optQ020_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_3.UseVisualStyleBackColor = True
        '
        'pnlQ030
        '
        Me.pnlQ030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ030.Controls.Add(Me.tlpPnlQ030)
        Me.pnlQ030.Location = New System.Drawing.Point(17, 550)
        Me.pnlQ030.Name = "pnlQ030"
        Me.pnlQ030.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ030.TabIndex = 20
        '
        'tlpPnlQ030
        '
        Me.tlpPnlQ030.ColumnCount = 2
        Me.tlpPnlQ030.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ030.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ030.Controls.Add(Me.lblQ030, 0, 0)
        Me.tlpPnlQ030.Controls.Add(Me.Question030Layout, 1, 1)
        Me.tlpPnlQ030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ030.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ030.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ030.Name = "tlpPnlQ030"
        Me.tlpPnlQ030.RowCount = 2
        Me.tlpPnlQ030.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ030.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ030.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ030.TabIndex = 17
        '
        'lblQ030
        '
        Me.lblQ030.AutoSize = True
        Me.tlpPnlQ030.SetColumnSpan(Me.lblQ030, 2)
        Me.lblQ030.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ030.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ030.Location = New System.Drawing.Point(5, 5)
        Me.lblQ030.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ030.Name = "lblQ030"
        Me.lblQ030.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ030.Size = New System.Drawing.Size(753, 73)
        Me.lblQ030.TabIndex = 5
        Me.lblQ030.Text = "３．身の回り" & vbCrLf & "　　(食事、着替え、お風呂、トイレ、その他)"
        '
        'Question030Layout
        '
        Me.Question030Layout.ColumnCount = 2
        Me.Question030Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question030Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question030Layout.Controls.Add(Me.optQ030_4, 0, 2)
        Me.Question030Layout.Controls.Add(Me.optQ030_2, 0, 1)
        Me.Question030Layout.Controls.Add(Me.optQ030_0, 0, 0)
        Me.Question030Layout.Controls.Add(Me.optQ030_1, 1, 0)
        Me.Question030Layout.Controls.Add(Me.optQ030_3, 1, 1)
        Me.Question030Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question030Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question030Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question030Layout.Name = "tlpQ030"
        Me.Question030Layout.RowCount = 3
        Me.Question030Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question030Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question030Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question030Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question030Layout.TabIndex = 6
        '
        'optQ030_4
        '
        Me.optQ030_4.AutoSize = True
        Me.optQ030_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ030_4.Name = "optQ030_4"
        Me.optQ030_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ030_4.TabIndex = 4
        Me.optQ030_4.Tag = "1"
        Me.optQ030_4.Text = "不満足。(1)"
        Me.optQ030_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_4.UseVisualStyleBackColor = True
        '
        'optQ030_2
        '
        Me.optQ030_2.AutoSize = True
        Me.optQ030_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ030_2.Name = "optQ030_2"
        Me.optQ030_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ030_2.TabIndex = 2
        Me.optQ030_2.Tag = "3"
        Me.optQ030_2.Text = "どちらでもない。(3)"
        Me.optQ030_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_2.UseVisualStyleBackColor = True
        '
        'optQ030_0
        '
        Me.optQ030_0.AutoSize = True
        Me.optQ030_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ030_0.Name = "optQ030_0"
        Me.optQ030_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ030_0.TabIndex = 0
        Me.optQ030_0.Tag = "5"
        Me.optQ030_0.Text = "満足。(5)"
        Me.optQ030_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_0.UseVisualStyleBackColor = True
        '
        'optQ030_1
        '
        Me.optQ030_1.AutoSize = True
        Me.optQ030_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ030_1.Name = "optQ030_1"
        Me.optQ030_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ030_1.TabIndex = 1
        Me.optQ030_1.Tag = "4"
        Me.optQ030_1.Text = "やや満足。(4)"
        Me.optQ030_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_1.UseVisualStyleBackColor = True
        '
        'optQ030_3
        '
        Me.optQ030_3.AutoSize = True
        Me.optQ030_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ030_3.Name = "optQ030_3"
        Me.optQ030_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ030_3.TabIndex = 3
        Me.optQ030_3.Tag = "2"
        Me.optQ030_3.Text = "やや不満足。(2)"
        Me.optQ030_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_3.UseVisualStyleBackColor = True
        '
        'pnlQ040
        '
        Me.pnlQ040.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ040.Controls.Add(Me.tlpPnlQ040)
        Me.pnlQ040.Location = New System.Drawing.Point(17, 820)
        Me.pnlQ040.Name = "pnlQ040"
        Me.pnlQ040.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ040.TabIndex = 21
        '
        'tlpPnlQ040
        '
        Me.tlpPnlQ040.ColumnCount = 2
        Me.tlpPnlQ040.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ040.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ040.Controls.Add(Me.lblQ040, 0, 0)
        Me.tlpPnlQ040.Controls.Add(Me.Question040Layout, 1, 1)
        Me.tlpPnlQ040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ040.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ040.Name = "tlpPnlQ040"
        Me.tlpPnlQ040.RowCount = 2
        Me.tlpPnlQ040.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ040.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ040.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ040.TabIndex = 18
        '
        'lblQ040
        '
        Me.lblQ040.AutoSize = True
        Me.tlpPnlQ040.SetColumnSpan(Me.lblQ040, 2)
        Me.lblQ040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ040.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ040.Location = New System.Drawing.Point(5, 5)
        Me.lblQ040.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ040.Name = "lblQ040"
        Me.lblQ040.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ040.Size = New System.Drawing.Size(753, 73)
        Me.lblQ040.TabIndex = 5
        Me.lblQ040.Text = "４．移動"
        '
        'Question040Layout
        '
        Me.Question040Layout.ColumnCount = 2
        Me.Question040Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question040Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question040Layout.Controls.Add(Me.optQ040_4, 0, 2)
        Me.Question040Layout.Controls.Add(Me.optQ040_2, 0, 1)
        Me.Question040Layout.Controls.Add(Me.optQ040_0, 0, 0)
        Me.Question040Layout.Controls.Add(Me.optQ040_1, 1, 0)
        Me.Question040Layout.Controls.Add(Me.optQ040_3, 1, 1)
        Me.Question040Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question040Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question040Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question040Layout.Name = "tlpQ040"
        Me.Question040Layout.RowCount = 3
        Me.Question040Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question040Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question040Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question040Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question040Layout.TabIndex = 6
        '
        'optQ040_4
        '
        Me.optQ040_4.AutoSize = True
        Me.optQ040_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ040_4.Name = "optQ040_4"
        Me.optQ040_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ040_4.TabIndex = 4
        Me.optQ040_4.Tag = "1"
        Me.optQ040_4.Text = "不満足。(1)"
        Me.optQ040_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_4.UseVisualStyleBackColor = True
        '
        'optQ040_2
        '
        Me.optQ040_2.AutoSize = True
        Me.optQ040_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ040_2.Name = "optQ040_2"
        Me.optQ040_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ040_2.TabIndex = 2
        Me.optQ040_2.Tag = "3"
        Me.optQ040_2.Text = "どちらでもない。(3)"
        Me.optQ040_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_2.UseVisualStyleBackColor = True
        '
        'optQ040_0
        '
        Me.optQ040_0.AutoSize = True
        Me.optQ040_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ040_0.Name = "optQ040_0"
        Me.optQ040_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ040_0.TabIndex = 0
        Me.optQ040_0.Tag = "5"
        Me.optQ040_0.Text = "満足。(5)"
        Me.optQ040_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_0.UseVisualStyleBackColor = True
        '
        'optQ040_1
        '
        Me.optQ040_1.AutoSize = True
        Me.optQ040_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ040_1.Name = "optQ040_1"
        Me.optQ040_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ040_1.TabIndex = 1
        Me.optQ040_1.Tag = "4"
        Me.optQ040_1.Text = "やや満足。(4)"
        Me.optQ040_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_1.UseVisualStyleBackColor = True
        '
        'optQ040_3
        '
        Me.optQ040_3.AutoSize = True
        Me.optQ040_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ040_3.Name = "optQ040_3"
        Me.optQ040_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ040_3.TabIndex = 3
        Me.optQ040_3.Tag = "2"
        Me.optQ040_3.Text = "やや不満足。(2)"
        Me.optQ040_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_3.UseVisualStyleBackColor = True
        '
        'pnlQ050
        '
        Me.pnlQ050.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ050.Controls.Add(Me.tlpPnlQ050)
        Me.pnlQ050.Location = New System.Drawing.Point(17, 1090)
        Me.pnlQ050.Name = "pnlQ050"
        Me.pnlQ050.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ050.TabIndex = 22
        '
        'tlpPnlQ050
        '
        Me.tlpPnlQ050.ColumnCount = 2
        Me.tlpPnlQ050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ050.Controls.Add(Me.lblQ050, 0, 0)
        Me.tlpPnlQ050.Controls.Add(Me.Question050Layout, 1, 1)
        Me.tlpPnlQ050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ050.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ050.Name = "tlpPnlQ050"
        Me.tlpPnlQ050.RowCount = 2
        Me.tlpPnlQ050.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ050.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ050.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ050.TabIndex = 19
        '
        'lblQ050
        '
        Me.lblQ050.AutoSize = True
        Me.tlpPnlQ050.SetColumnSpan(Me.lblQ050, 2)
        Me.lblQ050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ050.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ050.Location = New System.Drawing.Point(5, 5)
        Me.lblQ050.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ050.Name = "lblQ050"
        Me.lblQ050.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ050.Size = New System.Drawing.Size(753, 73)
        Me.lblQ050.TabIndex = 5
        Me.lblQ050.Text = "５．家事"
        '
        'Question050Layout
        '
        Me.Question050Layout.ColumnCount = 2
        Me.Question050Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question050Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question050Layout.Controls.Add(Me.optQ050_4, 0, 2)
        Me.Question050Layout.Controls.Add(Me.optQ050_2, 0, 1)
        Me.Question050Layout.Controls.Add(Me.optQ050_0, 0, 0)
        Me.Question050Layout.Controls.Add(Me.optQ050_1, 1, 0)
        Me.Question050Layout.Controls.Add(Me.optQ050_3, 1, 1)
        Me.Question050Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question050Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question050Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question050Layout.Name = "tlpQ050"
        Me.Question050Layout.RowCount = 3
        Me.Question050Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question050Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question050Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question050Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question050Layout.TabIndex = 6
        '
        'optQ050_4
        '
        Me.optQ050_4.AutoSize = True
        Me.optQ050_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ050_4.Name = "optQ050_4"
        Me.optQ050_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ050_4.TabIndex = 4
        Me.optQ050_4.Tag = "1"
        Me.optQ050_4.Text = "不満足。(1)"
        Me.optQ050_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_4.UseVisualStyleBackColor = True
        '
        'optQ050_2
        '
        Me.optQ050_2.AutoSize = True
        Me.optQ050_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ050_2.Name = "optQ050_2"
        Me.optQ050_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ050_2.TabIndex = 2
        Me.optQ050_2.Tag = "3"
        Me.optQ050_2.Text = "どちらでもない。(3)"
        Me.optQ050_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_2.UseVisualStyleBackColor = True
        '
        'optQ050_0
        '
        Me.optQ050_0.AutoSize = True
        Me.optQ050_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ050_0.Name = "optQ050_0"
        Me.optQ050_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ050_0.TabIndex = 0
        Me.optQ050_0.Tag = "5"
        Me.optQ050_0.Text = "満足。(5)"
        Me.optQ050_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_0.UseVisualStyleBackColor = True
        '
        'optQ050_1
        '
        Me.optQ050_1.AutoSize = True
        Me.optQ050_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ050_1.Name = "optQ050_1"
        Me.optQ050_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ050_1.TabIndex = 1
        Me.optQ050_1.Tag = "4"
        Me.optQ050_1.Text = "やや満足。(4)"
        Me.optQ050_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_1.UseVisualStyleBackColor = True
        '
        'optQ050_3
        '
        Me.optQ050_3.AutoSize = True
        Me.optQ050_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ050_3.Name = "optQ050_3"
        Me.optQ050_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ050_3.TabIndex = 3
        Me.optQ050_3.Tag = "2"
        Me.optQ050_3.Text = "やや不満足。(2)"
        Me.optQ050_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_3.UseVisualStyleBackColor = True
        '
        'pnlQ060
        '
        Me.pnlQ060.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ060.Controls.Add(Me.Question060OuterPanel)
        Me.pnlQ060.Location = New System.Drawing.Point(17, 1360)
        Me.pnlQ060.Name = "pnlQ060"
        Me.pnlQ060.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ060.TabIndex = 23
        '
        'Question060OuterPanel
        '
        Me.Question060OuterPanel.ColumnCount = 2
        Me.Question060OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question060OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question060OuterPanel.Controls.Add(Me.Question060Label, 0, 0)
        Me.Question060OuterPanel.Controls.Add(Me.Question060Layout, 1, 1)
        Me.Question060OuterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question060OuterPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question060OuterPanel.Location = New System.Drawing.Point(0, 0)
        Me.Question060OuterPanel.Name = "tlpPnlQ060"
        Me.Question060OuterPanel.RowCount = 2
        Me.Question060OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question060OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question060OuterPanel.Size = New System.Drawing.Size(763, 248)
        Me.Question060OuterPanel.TabIndex = 22
        '
        'Question060Label
        '
        Me.Question060Label.AutoSize = True
        Me.Question060OuterPanel.SetColumnSpan(Me.Question060Label, 2)
        Me.Question060Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question060Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question060Label.Location = New System.Drawing.Point(5, 5)
        Me.Question060Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question060Label.Name = "lblQ060"
        Me.Question060Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question060Label.Size = New System.Drawing.Size(753, 73)
        Me.Question060Label.TabIndex = 5
        Me.Question060Label.Text = "６．住居"
        '
        'Question060Layout
        '
        Me.Question060Layout.ColumnCount = 2
        Me.Question060Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question060Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question060Layout.Controls.Add(Me.optQ060_4, 0, 2)
        Me.Question060Layout.Controls.Add(Me.optQ060_2, 0, 1)
        Me.Question060Layout.Controls.Add(Me.optQ060_0, 0, 0)
        Me.Question060Layout.Controls.Add(Me.optQ060_1, 1, 0)
        Me.Question060Layout.Controls.Add(Me.optQ060_3, 1, 1)
        Me.Question060Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question060Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question060Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question060Layout.Name = "tlpQ060"
        Me.Question060Layout.RowCount = 3
        Me.Question060Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question060Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question060Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question060Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question060Layout.TabIndex = 6
        '
        'optQ060_4
        '
        Me.optQ060_4.AutoSize = True
        Me.optQ060_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ060_4.Name = "optQ060_4"
        Me.optQ060_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ060_4.TabIndex = 4
        Me.optQ060_4.Tag = "1"
        Me.optQ060_4.Text = "不満足。(1)"
        Me.optQ060_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_4.UseVisualStyleBackColor = True
        '
        'optQ060_2
        '
        Me.optQ060_2.AutoSize = True
        Me.optQ060_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ060_2.Name = "optQ060_2"
        Me.optQ060_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ060_2.TabIndex = 2
        Me.optQ060_2.Tag = "3"
        Me.optQ060_2.Text = "どちらでもない。(3)"
        Me.optQ060_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_2.UseVisualStyleBackColor = True
        '
        'optQ060_0
        '
        Me.optQ060_0.AutoSize = True
        Me.optQ060_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ060_0.Name = "optQ060_0"
        Me.optQ060_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ060_0.TabIndex = 0
        Me.optQ060_0.Tag = "5"
        Me.optQ060_0.Text = "満足。(5)"
        Me.optQ060_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_0.UseVisualStyleBackColor = True
        '
        'optQ060_1
        '
        Me.optQ060_1.AutoSize = True
        Me.optQ060_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ060_1.Name = "optQ060_1"
        Me.optQ060_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ060_1.TabIndex = 1
        Me.optQ060_1.Tag = "4"
        Me.optQ060_1.Text = "やや満足。(4)"
        Me.optQ060_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_1.UseVisualStyleBackColor = True
        '
        'optQ060_3
        '
        Me.optQ060_3.AutoSize = True
        Me.optQ060_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ060_3.Name = "optQ060_3"
        Me.optQ060_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ060_3.TabIndex = 3
        Me.optQ060_3.Tag = "2"
        Me.optQ060_3.Text = "やや不満足。(2)"
        Me.optQ060_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_3.UseVisualStyleBackColor = True
        '
        'pnlQ070
        '
        Me.pnlQ070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ070.Controls.Add(Me.Question070OuterPanel)
        Me.pnlQ070.Location = New System.Drawing.Point(17, 1630)
        Me.pnlQ070.Name = "pnlQ070"
        Me.pnlQ070.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ070.TabIndex = 23
        '
        'Question070OuterPanel
        '
        Me.Question070OuterPanel.ColumnCount = 2
        Me.Question070OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question070OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question070OuterPanel.Controls.Add(Me.Question070Label, 0, 0)
        Me.Question070OuterPanel.Controls.Add(Me.Question070Layout, 1, 1)
        Me.Question070OuterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question070OuterPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question070OuterPanel.Location = New System.Drawing.Point(0, 0)
        Me.Question070OuterPanel.Name = "tlpPnlQ070"
        Me.Question070OuterPanel.RowCount = 2
        Me.Question070OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question070OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question070OuterPanel.Size = New System.Drawing.Size(763, 248)
        Me.Question070OuterPanel.TabIndex = 23
        '
        'Question070Label
        '
        Me.Question070Label.AutoSize = True
        Me.Question070OuterPanel.SetColumnSpan(Me.Question070Label, 2)
        Me.Question070Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question070Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question070Label.Location = New System.Drawing.Point(5, 5)
        Me.Question070Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question070Label.Name = "lblQ070"
        Me.Question070Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question070Label.Size = New System.Drawing.Size(753, 73)
        Me.Question070Label.TabIndex = 5
        Me.Question070Label.Text = "７．家族関係"
        '
        'Question070Layout
        '
        Me.Question070Layout.ColumnCount = 2
        Me.Question070Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question070Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question070Layout.Controls.Add(Me.optQ070_4, 0, 2)
        Me.Question070Layout.Controls.Add(Me.optQ070_2, 0, 1)
        Me.Question070Layout.Controls.Add(Me.optQ070_0, 0, 0)
        Me.Question070Layout.Controls.Add(Me.optQ070_1, 1, 0)
        Me.Question070Layout.Controls.Add(Me.optQ070_3, 1, 1)
        Me.Question070Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question070Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question070Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question070Layout.Name = "tlpQ070"
        Me.Question070Layout.RowCount = 3
        Me.Question070Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question070Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question070Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question070Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question070Layout.TabIndex = 6
        '
        'optQ070_4
        '
        Me.optQ070_4.AutoSize = True
        Me.optQ070_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ070_4.Name = "optQ070_4"
        Me.optQ070_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ070_4.TabIndex = 4
        Me.optQ070_4.Tag = "1"
        Me.optQ070_4.Text = "不満足。(1)"
        Me.optQ070_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_4.UseVisualStyleBackColor = True
        '
        'optQ070_2
        '
        Me.optQ070_2.AutoSize = True
        Me.optQ070_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ070_2.Name = "optQ070_2"
        Me.optQ070_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ070_2.TabIndex = 2
        Me.optQ070_2.Tag = "3"
        Me.optQ070_2.Text = "どちらでもない。(3)"
        Me.optQ070_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_2.UseVisualStyleBackColor = True
        '
        'optQ070_0
        '
        Me.optQ070_0.AutoSize = True
        Me.optQ070_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ070_0.Name = "optQ070_0"
        Me.optQ070_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ070_0.TabIndex = 0
        Me.optQ070_0.Tag = "5"
        Me.optQ070_0.Text = "満足。(5)"
        Me.optQ070_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_0.UseVisualStyleBackColor = True
        '
        'optQ070_1
        '
        Me.optQ070_1.AutoSize = True
        Me.optQ070_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ070_1.Name = "optQ070_1"
        Me.optQ070_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ070_1.TabIndex = 1
        Me.optQ070_1.Tag = "4"
        Me.optQ070_1.Text = "やや満足。(4)"
        Me.optQ070_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_1.UseVisualStyleBackColor = True
        '
        'optQ070_3
        '
        Me.optQ070_3.AutoSize = True
        Me.optQ070_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ070_3.Name = "optQ070_3"
        Me.optQ070_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ070_3.TabIndex = 3
        Me.optQ070_3.Tag = "2"
        Me.optQ070_3.Text = "やや不満足。(2)"
        Me.optQ070_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_3.UseVisualStyleBackColor = True
        '
        'pnlQ080
        '
        Me.pnlQ080.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ080.Controls.Add(Me.Question080OuterPanel)
        Me.pnlQ080.Location = New System.Drawing.Point(17, 1900)
        Me.pnlQ080.Name = "pnlQ080"
        Me.pnlQ080.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ080.TabIndex = 24
        '
        'Question080OuterPanel
        '
        Me.Question080OuterPanel.ColumnCount = 2
        Me.Question080OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question080OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question080OuterPanel.Controls.Add(Me.Question080Label, 0, 0)
        Me.Question080OuterPanel.Controls.Add(Me.Question080Layout, 1, 1)
        Me.Question080OuterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question080OuterPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question080OuterPanel.Location = New System.Drawing.Point(0, 0)
        Me.Question080OuterPanel.Name = "tlpPnlQ080"
        Me.Question080OuterPanel.RowCount = 2
        Me.Question080OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question080OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question080OuterPanel.Size = New System.Drawing.Size(763, 248)
        Me.Question080OuterPanel.TabIndex = 24
        '
        'Question080Label
        '
        Me.Question080Label.AutoSize = True
        Me.Question080OuterPanel.SetColumnSpan(Me.Question080Label, 2)
        Me.Question080Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question080Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question080Label.Location = New System.Drawing.Point(5, 5)
        Me.Question080Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question080Label.Name = "lblQ080"
        Me.Question080Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question080Label.Size = New System.Drawing.Size(753, 73)
        Me.Question080Label.TabIndex = 5
        Me.Question080Label.Text = "８．趣味・リクレーション"
        '
        'Question080Layout
        '
        Me.Question080Layout.ColumnCount = 2
        Me.Question080Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question080Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question080Layout.Controls.Add(Me.optQ080_4, 0, 2)
        Me.Question080Layout.Controls.Add(Me.optQ080_2, 0, 1)
        Me.Question080Layout.Controls.Add(Me.optQ080_0, 0, 0)
        Me.Question080Layout.Controls.Add(Me.optQ080_1, 1, 0)
        Me.Question080Layout.Controls.Add(Me.optQ080_3, 1, 1)
        Me.Question080Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question080Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question080Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question080Layout.Name = "tlpQ080"
        Me.Question080Layout.RowCount = 3
        Me.Question080Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question080Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question080Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question080Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question080Layout.TabIndex = 6
        '
        'optQ080_4
        '
        Me.optQ080_4.AutoSize = True
        Me.optQ080_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ080_4.Name = "optQ080_4"
        Me.optQ080_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ080_4.TabIndex = 4
        Me.optQ080_4.Tag = "1"
        Me.optQ080_4.Text = "不満足。(1)"
        Me.optQ080_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_4.UseVisualStyleBackColor = True
        '
        'optQ080_2
        '
        Me.optQ080_2.AutoSize = True
        Me.optQ080_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ080_2.Name = "optQ080_2"
        Me.optQ080_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ080_2.TabIndex = 2
        Me.optQ080_2.Tag = "3"
        Me.optQ080_2.Text = "どちらでもない。(3)"
        Me.optQ080_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_2.UseVisualStyleBackColor = True
        '
        'optQ080_0
        '
        Me.optQ080_0.AutoSize = True
        Me.optQ080_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ080_0.Name = "optQ080_0"
        Me.optQ080_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ080_0.TabIndex = 0
        Me.optQ080_0.Tag = "5"
        Me.optQ080_0.Text = "満足。(5)"
        Me.optQ080_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_0.UseVisualStyleBackColor = True
        '
        'optQ080_1
        '
        Me.optQ080_1.AutoSize = True
        Me.optQ080_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ080_1.Name = "optQ080_1"
        Me.optQ080_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ080_1.TabIndex = 1
        Me.optQ080_1.Tag = "4"
        Me.optQ080_1.Text = "やや満足。(4)"
        Me.optQ080_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_1.UseVisualStyleBackColor = True
        '
        'optQ080_3
        '
        Me.optQ080_3.AutoSize = True
        Me.optQ080_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ080_3.Name = "optQ080_3"
        Me.optQ080_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ080_3.TabIndex = 3
        Me.optQ080_3.Tag = "2"
        Me.optQ080_3.Text = "やや不満足。(2)"
        Me.optQ080_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_3.UseVisualStyleBackColor = True
        '
        'pnlQ090
        '
        Me.pnlQ090.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ090.Controls.Add(Me.Question090OuterPanel)
        Me.pnlQ090.Location = New System.Drawing.Point(17, 2170)
        Me.pnlQ090.Name = "pnlQ090"
        Me.pnlQ090.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ090.TabIndex = 25
        '
        'Question090OuterPanel
        '
        Me.Question090OuterPanel.ColumnCount = 2
        Me.Question090OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question090OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question090OuterPanel.Controls.Add(Me.Question090Label, 0, 0)
        Me.Question090OuterPanel.Controls.Add(Me.Question090Layout, 1, 1)
        Me.Question090OuterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question090OuterPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question090OuterPanel.Location = New System.Drawing.Point(0, 0)
        Me.Question090OuterPanel.Name = "tlpPnlQ090"
        Me.Question090OuterPanel.RowCount = 2
        Me.Question090OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question090OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question090OuterPanel.Size = New System.Drawing.Size(763, 248)
        Me.Question090OuterPanel.TabIndex = 25
        '
        'Question090Label
        '
        Me.Question090Label.AutoSize = True
        Me.Question090OuterPanel.SetColumnSpan(Me.Question090Label, 2)
        Me.Question090Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question090Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question090Label.Location = New System.Drawing.Point(5, 5)
        Me.Question090Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question090Label.Name = "lblQ090"
        Me.Question090Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question090Label.Size = New System.Drawing.Size(753, 73)
        Me.Question090Label.TabIndex = 5
        Me.Question090Label.Text = "９．社会的交流"
        '
        'Question090Layout
        '
        Me.Question090Layout.ColumnCount = 2
        Me.Question090Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question090Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question090Layout.Controls.Add(Me.optQ090_4, 0, 2)
        Me.Question090Layout.Controls.Add(Me.optQ090_2, 0, 1)
        Me.Question090Layout.Controls.Add(Me.optQ090_0, 0, 0)
        Me.Question090Layout.Controls.Add(Me.optQ090_1, 1, 0)
        Me.Question090Layout.Controls.Add(Me.optQ090_3, 1, 1)
        Me.Question090Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question090Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question090Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question090Layout.Name = "tlpQ090"
        Me.Question090Layout.RowCount = 3
        Me.Question090Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question090Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question090Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question090Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question090Layout.TabIndex = 6
        '
        'optQ090_4
        '
        Me.optQ090_4.AutoSize = True
        Me.optQ090_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ090_4.Name = "optQ090_4"
        Me.optQ090_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ090_4.TabIndex = 4
        Me.optQ090_4.Tag = "1"
        Me.optQ090_4.Text = "不満足。(1)"
        Me.optQ090_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_4.UseVisualStyleBackColor = True
        '
        'optQ090_2
        '
        Me.optQ090_2.AutoSize = True
        Me.optQ090_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ090_2.Name = "optQ090_2"
        Me.optQ090_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ090_2.TabIndex = 2
        Me.optQ090_2.Tag = "3"
        Me.optQ090_2.Text = "どちらでもない。(3)"
        Me.optQ090_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_2.UseVisualStyleBackColor = True
        '
        'optQ090_0
        '
        Me.optQ090_0.AutoSize = True
        Me.optQ090_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ090_0.Name = "optQ090_0"
        Me.optQ090_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ090_0.TabIndex = 0
        Me.optQ090_0.Tag = "5"
        Me.optQ090_0.Text = "満足。(5)"
        Me.optQ090_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_0.UseVisualStyleBackColor = True
        '
        'optQ090_1
        '
        Me.optQ090_1.AutoSize = True
        Me.optQ090_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ090_1.Name = "optQ090_1"
        Me.optQ090_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ090_1.TabIndex = 1
        Me.optQ090_1.Tag = "4"
        Me.optQ090_1.Text = "やや満足。(4)"
        Me.optQ090_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_1.UseVisualStyleBackColor = True
        '
        'optQ090_3
        '
        Me.optQ090_3.AutoSize = True
        Me.optQ090_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ090_3.Name = "optQ090_3"
        Me.optQ090_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ090_3.TabIndex = 3
        Me.optQ090_3.Tag = "2"
        Me.optQ090_3.Text = "やや不満足。(2)"
        Me.optQ090_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_3.UseVisualStyleBackColor = True
        '
        'pnlQ100
        '
        Me.pnlQ100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ100.Controls.Add(Me.Question100OuterPanel)
        Me.pnlQ100.Location = New System.Drawing.Point(17, 2440)
        Me.pnlQ100.Name = "pnlQ100"
        Me.pnlQ100.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ100.TabIndex = 26
        '
        'Question100OuterPanel
        '
        Me.Question100OuterPanel.ColumnCount = 2
        Me.Question100OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question100OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question100OuterPanel.Controls.Add(Me.Question100Label, 0, 0)
        Me.Question100OuterPanel.Controls.Add(Me.Question100Layout, 1, 1)
        Me.Question100OuterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question100OuterPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question100OuterPanel.Location = New System.Drawing.Point(0, 0)
        Me.Question100OuterPanel.Name = "tlpPnlQ100"
        Me.Question100OuterPanel.RowCount = 2
        Me.Question100OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question100OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question100OuterPanel.Size = New System.Drawing.Size(763, 248)
        Me.Question100OuterPanel.TabIndex = 26
        '
        'Question100Label
        '
        Me.Question100Label.AutoSize = True
        Me.Question100OuterPanel.SetColumnSpan(Me.Question100Label, 2)
        Me.Question100Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question100Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question100Label.Location = New System.Drawing.Point(5, 5)
        Me.Question100Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question100Label.Name = "lblQ100"
        Me.Question100Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question100Label.Size = New System.Drawing.Size(753, 73)
        Me.Question100Label.TabIndex = 5
        Me.Question100Label.Text = "10．年金・補償・蓄え"
        '
        'Question100Layout
        '
        Me.Question100Layout.ColumnCount = 2
        Me.Question100Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question100Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question100Layout.Controls.Add(Me.optQ100_4, 0, 2)
        Me.Question100Layout.Controls.Add(Me.optQ100_2, 0, 1)
        Me.Question100Layout.Controls.Add(Me.optQ100_0, 0, 0)
        Me.Question100Layout.Controls.Add(Me.optQ100_1, 1, 0)
        Me.Question100Layout.Controls.Add(Me.optQ100_3, 1, 1)
        Me.Question100Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question100Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question100Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question100Layout.Name = "tlpQ100"
        Me.Question100Layout.RowCount = 3
        Me.Question100Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question100Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question100Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question100Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question100Layout.TabIndex = 6
        '
        'optQ100_4
        '
        Me.optQ100_4.AutoSize = True
        Me.optQ100_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ100_4.Name = "optQ100_4"
        Me.optQ100_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ100_4.TabIndex = 4
        Me.optQ100_4.Tag = "1"
        Me.optQ100_4.Text = "不満足。(1)"
        Me.optQ100_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_4.UseVisualStyleBackColor = True
        '
        'optQ100_2
        '
        Me.optQ100_2.AutoSize = True
        Me.optQ100_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ100_2.Name = "optQ100_2"
        Me.optQ100_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ100_2.TabIndex = 2
        Me.optQ100_2.Tag = "3"
        Me.optQ100_2.Text = "どちらでもない。(3)"
        Me.optQ100_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_2.UseVisualStyleBackColor = True
        '
        'optQ100_0
        '
        Me.optQ100_0.AutoSize = True
        Me.optQ100_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ100_0.Name = "optQ100_0"
        Me.optQ100_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ100_0.TabIndex = 0
        Me.optQ100_0.Tag = "5"
        Me.optQ100_0.Text = "満足。(5)"
        Me.optQ100_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_0.UseVisualStyleBackColor = True
        '
        'optQ100_1
        '
        Me.optQ100_1.AutoSize = True
        Me.optQ100_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ100_1.Name = "optQ100_1"
        Me.optQ100_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ100_1.TabIndex = 1
        Me.optQ100_1.Tag = "4"
        Me.optQ100_1.Text = "やや満足。(4)"
        Me.optQ100_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_1.UseVisualStyleBackColor = True
        '
        'optQ100_3
        '
        Me.optQ100_3.AutoSize = True
        Me.optQ100_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ100_3.Name = "optQ100_3"
        Me.optQ100_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ100_3.TabIndex = 3
        Me.optQ100_3.Tag = "2"
        Me.optQ100_3.Text = "やや不満足。(2)"
        Me.optQ100_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_3.UseVisualStyleBackColor = True
        '
        'pnlQ110
        '
        Me.pnlQ110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ110.Controls.Add(Me.Question110OuterPanel)
        Me.pnlQ110.Location = New System.Drawing.Point(17, 2710)
        Me.pnlQ110.Name = "pnlQ110"
        Me.pnlQ110.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ110.TabIndex = 27
        '
        'Question110OuterPanel
        '
        Me.Question110OuterPanel.ColumnCount = 2
        Me.Question110OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question110OuterPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question110OuterPanel.Controls.Add(Me.Question110Label, 0, 0)
        Me.Question110OuterPanel.Controls.Add(Me.Question110Layout, 1, 1)
        Me.Question110OuterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question110OuterPanel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question110OuterPanel.Location = New System.Drawing.Point(0, 0)
        Me.Question110OuterPanel.Name = "tlpPnlQ110"
        Me.Question110OuterPanel.RowCount = 2
        Me.Question110OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question110OuterPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question110OuterPanel.Size = New System.Drawing.Size(763, 248)
        Me.Question110OuterPanel.TabIndex = 27
        '
        'Question110Label
        '
        Me.Question110Label.AutoSize = True
        Me.Question110OuterPanel.SetColumnSpan(Me.Question110Label, 2)
        Me.Question110Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question110Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question110Label.Location = New System.Drawing.Point(5, 5)
        Me.Question110Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question110Label.Name = "lblQ110"
        Me.Question110Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question110Label.Size = New System.Drawing.Size(753, 73)
        Me.Question110Label.TabIndex = 5
        Me.Question110Label.Text = "11．職業" & vbCrLf & "　　定年後で特に職を探していない場合は「どちらでもない」にして下さい。"
        '
        'Question110Layout
        '
        Me.Question110Layout.ColumnCount = 2
        Me.Question110Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question110Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question110Layout.Controls.Add(Me.optQ110_4, 0, 2)
        Me.Question110Layout.Controls.Add(Me.optQ110_2, 0, 1)
        Me.Question110Layout.Controls.Add(Me.optQ110_0, 0, 0)
        Me.Question110Layout.Controls.Add(Me.optQ110_1, 1, 0)
        Me.Question110Layout.Controls.Add(Me.optQ110_3, 1, 1)
        Me.Question110Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question110Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question110Layout.Location = New System.Drawing.Point(41, 86)
        Me.Question110Layout.Name = "tlpQ110"
        Me.Question110Layout.RowCount = 3
        Me.Question110Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question110Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question110Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question110Layout.Size = New System.Drawing.Size(719, 159)
        Me.Question110Layout.TabIndex = 6
        '
        'optQ110_4
        '
        Me.optQ110_4.AutoSize = True
        Me.optQ110_4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_4.Location = New System.Drawing.Point(3, 107)
        Me.optQ110_4.Name = "optQ110_4"
        Me.optQ110_4.Size = New System.Drawing.Size(353, 49)
        Me.optQ110_4.TabIndex = 4
        Me.optQ110_4.Tag = "1"
        Me.optQ110_4.Text = "不満足。(1)"
        Me.optQ110_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_4.UseVisualStyleBackColor = True
        '
        'optQ110_2
        '
        Me.optQ110_2.AutoSize = True
        Me.optQ110_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_2.Location = New System.Drawing.Point(3, 55)
        Me.optQ110_2.Name = "optQ110_2"
        Me.optQ110_2.Size = New System.Drawing.Size(353, 46)
        Me.optQ110_2.TabIndex = 2
        Me.optQ110_2.Tag = "3"
        Me.optQ110_2.Text = "どちらでもない。(3)"
        Me.optQ110_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_2.UseVisualStyleBackColor = True
        '
        'optQ110_0
        '
        Me.optQ110_0.AutoSize = True
        Me.optQ110_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ110_0.Name = "optQ110_0"
        Me.optQ110_0.Size = New System.Drawing.Size(353, 46)
        Me.optQ110_0.TabIndex = 0
        Me.optQ110_0.Tag = "5"
        Me.optQ110_0.Text = "満足。(5)"
        Me.optQ110_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_0.UseVisualStyleBackColor = True
        '
        'optQ110_1
        '
        Me.optQ110_1.AutoSize = True
        Me.optQ110_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ110_1.Name = "optQ110_1"
        Me.optQ110_1.Size = New System.Drawing.Size(354, 46)
        Me.optQ110_1.TabIndex = 1
        Me.optQ110_1.Tag = "4"
        Me.optQ110_1.Text = "やや満足。(4)"
        Me.optQ110_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_1.UseVisualStyleBackColor = True
        '
        'optQ110_3
        '
        Me.optQ110_3.AutoSize = True
        Me.optQ110_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_3.Location = New System.Drawing.Point(362, 55)
        Me.optQ110_3.Name = "optQ110_3"
        Me.optQ110_3.Size = New System.Drawing.Size(354, 46)
        Me.optQ110_3.TabIndex = 3
        Me.optQ110_3.Tag = "2"
        Me.optQ110_3.Text = "やや不満足。(2)"
        Me.optQ110_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_3.UseVisualStyleBackColor = True
        '
        'pnlKaiQ040
        '
        Me.pnlKaiQ040.Location = New System.Drawing.Point(0, 1080)
        Me.pnlKaiQ040.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ040.Name = "pnlKaiQ040"
        Me.pnlKaiQ040.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ040.TabIndex = 32
        '
        'pnlKaiQ010
        '
        Me.pnlKaiQ010.Location = New System.Drawing.Point(0, 270)
        Me.pnlKaiQ010.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ010.Name = "pnlKaiQ010"
        Me.pnlKaiQ010.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ010.TabIndex = 33
        '
        'pnlKaiQ020
        '
        Me.pnlKaiQ020.Location = New System.Drawing.Point(0, 540)
        Me.pnlKaiQ020.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ020.Name = "pnlKaiQ020"
        Me.pnlKaiQ020.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ020.TabIndex = 34
        '
        'pnlKaiQ030
        '
        Me.pnlKaiQ030.Location = New System.Drawing.Point(0, 810)
        Me.pnlKaiQ030.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ030.Name = "pnlKaiQ030"
        Me.pnlKaiQ030.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ030.TabIndex = 35
        '
        'pnlKaiQ050
        '
        Me.pnlKaiQ050.Location = New System.Drawing.Point(0, 1350)
        Me.pnlKaiQ050.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ050.Name = "pnlKaiQ050"
        Me.pnlKaiQ050.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ050.TabIndex = 33
        '
        'pnlKaiQ060
        '
        Me.pnlKaiQ060.Location = New System.Drawing.Point(0, 1620)
        Me.pnlKaiQ060.Name = "pnlKaiQ060"
        Me.pnlKaiQ060.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ060.TabIndex = 34
        '
        'pnlKaiQ070
        '
        Me.pnlKaiQ070.Location = New System.Drawing.Point(0, 1890)
        Me.pnlKaiQ070.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ070.Name = "pnlKaiQ070"
        Me.pnlKaiQ070.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ070.TabIndex = 35
        '
        'pnlKaiQ080
        '
        Me.pnlKaiQ080.Location = New System.Drawing.Point(0, 2160)
        Me.pnlKaiQ080.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ080.Name = "pnlKaiQ080"
        Me.pnlKaiQ080.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ080.TabIndex = 36
        '
        'pnlKaiQ090
        '
        Me.pnlKaiQ090.Location = New System.Drawing.Point(0, 2430)
        Me.pnlKaiQ090.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ090.Name = "pnlKaiQ090"
        Me.pnlKaiQ090.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ090.TabIndex = 37
        '
        'pnlKaiQ100
        '
        Me.pnlKaiQ100.Location = New System.Drawing.Point(0, 2700)
        Me.pnlKaiQ100.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ100.Name = "pnlKaiQ100"
        Me.pnlKaiQ100.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ100.TabIndex = 38
        '
        'pnlKaiQ110
        '
        Me.pnlKaiQ110.Location = New System.Drawing.Point(0, 2970)
        Me.pnlKaiQ110.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ110.Name = "pnlKaiQ110"
        Me.pnlKaiQ110.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ110.TabIndex = 39
        '
        'pnlKaiQ000
        '
        Me.pnlKaiQ000.Location = New System.Drawing.Point(0, 0)
        Me.pnlKaiQ000.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ000.Name = "pnlKaiQ000"
        Me.pnlKaiQ000.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ000.TabIndex = 34
        '
        'HyokaInputf031
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.pnlKaiQ000)
        Me.Controls.Add(Me.pnlKaiQ110)
        Me.Controls.Add(Me.pnlKaiQ100)
        Me.Controls.Add(Me.pnlKaiQ090)
        Me.Controls.Add(Me.pnlKaiQ080)
        Me.Controls.Add(Me.pnlKaiQ070)
        Me.Controls.Add(Me.pnlKaiQ060)
        Me.Controls.Add(Me.pnlKaiQ050)
        Me.Controls.Add(Me.pnlKaiQ030)
        Me.Controls.Add(Me.pnlKaiQ020)
        Me.Controls.Add(Me.pnlKaiQ010)
        Me.Controls.Add(Me.pnlKaiQ040)
        Me.Controls.Add(Me.pnlQ110)
        Me.Controls.Add(Me.pnlQ100)
        Me.Controls.Add(Me.pnlQ090)
        Me.Controls.Add(Me.pnlQ080)
        Me.Controls.Add(Me.pnlQ070)
        Me.Controls.Add(Me.pnlQ060)
        Me.Controls.Add(Me.pnlQ050)
        Me.Controls.Add(Me.pnlQ040)
        Me.Controls.Add(Me.pnlQ030)
        Me.Controls.Add(Me.pnlQ020)
        Me.Controls.Add(Me.pnlQ010)
        Me.Name = "HyokaInputf031"
        Me.Size = New System.Drawing.Size(800, 2970)
        Me.tlpPnlQ010.ResumeLayout(False)
        Me.tlpPnlQ010.PerformLayout()
        Me.Question010Layout.ResumeLayout(False)
        Me.Question010Layout.PerformLayout()
        Me.pnlQ010.ResumeLayout(False)
        Me.pnlQ020.ResumeLayout(False)
        Me.tlpPnlQ020.ResumeLayout(False)
        Me.tlpPnlQ020.PerformLayout()
        Me.Question020Layout.ResumeLayout(False)
        Me.Question020Layout.PerformLayout()
        Me.pnlQ030.ResumeLayout(False)
        Me.tlpPnlQ030.ResumeLayout(False)
        Me.tlpPnlQ030.PerformLayout()
        Me.Question030Layout.ResumeLayout(False)
        Me.Question030Layout.PerformLayout()
        Me.pnlQ040.ResumeLayout(False)
        Me.tlpPnlQ040.ResumeLayout(False)
        Me.tlpPnlQ040.PerformLayout()
        Me.Question040Layout.ResumeLayout(False)
        Me.Question040Layout.PerformLayout()
        Me.pnlQ050.ResumeLayout(False)
        Me.tlpPnlQ050.ResumeLayout(False)
        Me.tlpPnlQ050.PerformLayout()
        Me.Question050Layout.ResumeLayout(False)
        Me.Question050Layout.PerformLayout()
        Me.pnlQ060.ResumeLayout(False)
        Me.Question060OuterPanel.ResumeLayout(False)
        Me.Question060OuterPanel.PerformLayout()
        Me.Question060Layout.ResumeLayout(False)
        Me.Question060Layout.PerformLayout()
        Me.pnlQ070.ResumeLayout(False)
        Me.Question070OuterPanel.ResumeLayout(False)
        Me.Question070OuterPanel.PerformLayout()
        Me.Question070Layout.ResumeLayout(False)
        Me.Question070Layout.PerformLayout()
        Me.pnlQ080.ResumeLayout(False)
        Me.Question080OuterPanel.ResumeLayout(False)
        Me.Question080OuterPanel.PerformLayout()
        Me.Question080Layout.ResumeLayout(False)
        Me.Question080Layout.PerformLayout()
        Me.pnlQ090.ResumeLayout(False)
        Me.Question090OuterPanel.ResumeLayout(False)
        Me.Question090OuterPanel.PerformLayout()
        Me.Question090Layout.ResumeLayout(False)
        Me.Question090Layout.PerformLayout()
        Me.pnlQ100.ResumeLayout(False)
        Me.Question100OuterPanel.ResumeLayout(False)
        Me.Question100OuterPanel.PerformLayout()
        Me.Question100Layout.ResumeLayout(False)
        Me.Question100Layout.PerformLayout()
        Me.pnlQ110.ResumeLayout(False)
        Me.Question110OuterPanel.ResumeLayout(False)
        Me.Question110OuterPanel.PerformLayout()
        Me.Question110Layout.ResumeLayout(False)
        Me.Question110Layout.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
