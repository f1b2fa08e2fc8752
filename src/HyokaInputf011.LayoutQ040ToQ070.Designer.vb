Partial Class HyokaInputf011
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label48.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label48.Size = New System.Drawing.Size(483, 19)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "お風呂の動作の半分以上はできるが、全部はできない。"
        '
        'Label49
        '
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label49.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(4, 60)
        Me.Label49.Name = "Label49"
        Me.Label49.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label49.Size = New System.Drawing.Size(102, 19)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "できない"
        '
        'Label50
        '
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(4, 1)
        Me.Label50.Name = "Label50"
        Me.Label50.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label50.Size = New System.Drawing.Size(102, 38)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "できる"
        '
        'Label51
        '
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.Location = New System.Drawing.Point(4, 40)
        Me.Label51.Name = "Label51"
        Me.Label51.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label51.Size = New System.Drawing.Size(102, 19)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "少しできる"
        '
        'Label52
        '
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(113, 1)
        Me.Label52.Name = "Label52"
        Me.Label52.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label52.Size = New System.Drawing.Size(483, 38)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "タオル、スポンジなどを用いて体を洗い、流し、拭くことができる。シャワーを用いても" & _
            "よい。浴槽の出入りの動作はこれに含めない。"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.TableLayoutPanel14.SetColumnSpan(Me.Label53, 2)
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label53.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(5, 5)
        Me.Label53.Margin = New System.Windows.Forms.Padding(5)
        Me.Label53.Name = "Label53"
        Me.Label53.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label53.Size = New System.Drawing.Size(290, 10)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "３．お風呂の動作"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 3
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.RadioButton1, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.RadioButton2, 2, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.RadioButton3, 1, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(303, 3)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(394, 24)
        Me.TableLayoutPanel16.TabIndex = 6
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RadioButton1.Location = New System.Drawing.Point(3, 5)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(112, 16)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "できる(5)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RadioButton2.Location = New System.Drawing.Point(239, 5)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(152, 16)
        Me.RadioButton2.TabIndex = 6
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "できない(0)"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RadioButton3.Location = New System.Drawing.Point(121, 5)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(112, 16)
        Me.RadioButton3.TabIndex = 5
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "少しできる(3)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Q040Panel
        '
        Me.Q040Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Q040Panel.Controls.Add(Me.Q040PanelLayout)
        Me.Q040Panel.Location = New System.Drawing.Point(17, 820)
        Me.Q040Panel.Name = "pnlQ040"
        Me.Q040Panel.Size = New System.Drawing.Size(765, 250)
        Me.Q040Panel.TabIndex = 21
        '
        'Q040PanelLayout
        '
        Me.Q040PanelLayout.ColumnCount = 2
        Me.Q040PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q040PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q040PanelLayout.Controls.Add(Me.tlpGuideQ040, 1, 2)
        Me.Q040PanelLayout.Controls.Add(Me.Q040Heading, 0, 0)
        Me.Q040PanelLayout.Controls.Add(Me.Q040Layout, 1, 1)
        Me.Q040PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q040PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q040PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q040PanelLayout.Name = "tlpPnlQ040"
        Me.Q040PanelLayout.RowCount = 3
        Me.Q040PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Q040PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Q040PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Q040PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q040PanelLayout.TabIndex = 17
        '
        'tlpGuideQ040
        '
        Me.tlpGuideQ040.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ040.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ040.ColumnCount = 2
        Me.tlpGuideQ040.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ040.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ040.Controls.Add(Me.Label54, 1, 2)
        Me.tlpGuideQ040.Controls.Add(Me.Label55, 1, 1)
        Me.tlpGuideQ040.Controls.Add(Me.Label56, 0, 2)
        Me.tlpGuideQ040.Controls.Add(Me.Label57, 0, 0)
        Me.tlpGuideQ040.Controls.Add(Me.Label58, 0, 1)
        Me.tlpGuideQ040.Controls.Add(Me.Label59, 1, 0)
        Me.tlpGuideQ040.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ040.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ040.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ040.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ040.Name = "tlpGuideQ040"
        Me.tlpGuideQ040.RowCount = 3
        Me.tlpGuideQ040.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpGuideQ040.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpGuideQ040.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpGuideQ040.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ040.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label54.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(127, 127)
        Me.Label54.Name = "Label54"
        Me.Label54.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label54.Size = New System.Drawing.Size(594, 32)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "半分未満しかできない。"
        '
        'Label55
        '
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label55.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(127, 64)
        Me.Label55.Name = "Label55"
        Me.Label55.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label55.Size = New System.Drawing.Size(594, 62)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "着替えの動作の半分以上は自分でできるが、全部はできない。または、ボタン、ファスナ" & _
            "ー、ズボンのベルトの操作ができない。"
        '
        'Label56
        '
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label56.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(4, 127)
        Me.Label56.Name = "Label56"
        Me.Label56.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label56.Size = New System.Drawing.Size(116, 32)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "できない"
        '
        'Label57
        '
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label57.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(4, 1)
        Me.Label57.Name = "Label57"
        Me.Label57.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label57.Size = New System.Drawing.Size(116, 62)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "できる"
        '
        'Label58
        '
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label58.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.Location = New System.Drawing.Point(4, 64)
        Me.Label58.Name = "Label58"
        Me.Label58.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label58.Size = New System.Drawing.Size(116, 62)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "少しできる"
        '
        'Label59
        '
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label59.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(127, 1)
        Me.Label59.Name = "Label59"
        Me.Label59.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label59.Size = New System.Drawing.Size(594, 62)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "ふだんの衣服を着たり脱いだりできる。特殊なものはこれに含めなくてよい。"
        '
        'Q040Heading
        '
        Me.Q040Heading.AutoSize = True
        Me.Q040PanelLayout.SetColumnSpan(Me.Q040Heading, 2)
        Me.Q040Heading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q040Heading.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q040Heading.Location = New System.Drawing.Point(5, 5)
        Me.Q040Heading.Margin = New System.Windows.Forms.Padding(5)
        Me.Q040Heading.Name = "lblQ040"
        Me.Q040Heading.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q040Heading.Size = New System.Drawing.Size(753, 45)
        Me.Q040Heading.TabIndex = 5
        Me.Q040Heading.Text = "４．上半身の着替え動作"
        '
        'Q040Layout
        '
        Me.Q040Layout.ColumnCount = 3
        Me.Q040Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q040Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q040Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Q040Layout.Controls.Add(Me.optQ040_0, 0, 0)
        Me.Q040Layout.Controls.Add(Me.optQ040_2, 2, 0)
        Me.Q040Layout.Controls.Add(Me.optQ040_1, 1, 0)
        Me.Q040Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q040Layout.Location = New System.Drawing.Point(41, 58)
        Me.Q040Layout.Name = "tlpQ040"
        Me.Q040Layout.RowCount = 1
        Me.Q040Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Q040Layout.Size = New System.Drawing.Size(719, 27)
        Me.Q040Layout.TabIndex = 6
        '
        'optQ040_0
        '
        Me.optQ040_0.AutoSize = True
        Me.optQ040_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ040_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ040_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ040_0.Name = "optQ040_0"
        Me.optQ040_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ040_0.TabIndex = 4
        Me.optQ040_0.Tag = "7"
        Me.optQ040_0.Text = "できる(7)"
        Me.optQ040_0.UseVisualStyleBackColor = True
        '
        'optQ040_2
        '
        Me.optQ040_2.AutoSize = True
        Me.optQ040_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ040_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ040_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ040_2.Name = "optQ040_2"
        Me.optQ040_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ040_2.TabIndex = 6
        Me.optQ040_2.Tag = "0"
        Me.optQ040_2.Text = "できない(0)"
        Me.optQ040_2.UseVisualStyleBackColor = True
        '
        'optQ040_1
        '
        Me.optQ040_1.AutoSize = True
        Me.optQ040_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ040_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ040_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ040_1.Name = "optQ040_1"
        Me.optQ040_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ040_1.TabIndex = 5
        Me.optQ040_1.Tag = "3"
        Me.optQ040_1.Text = "少しできる(3)"
        Me.optQ040_1.UseVisualStyleBackColor = True
        '
        'Q050Panel
        '
        Me.Q050Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Q050Panel.Controls.Add(Me.Q050PanelLayout)
        Me.Q050Panel.Location = New System.Drawing.Point(17, 1090)
        Me.Q050Panel.Name = "pnlQ050"
        Me.Q050Panel.Size = New System.Drawing.Size(765, 250)
        Me.Q050Panel.TabIndex = 22
        '
        'Q050PanelLayout
        '
        Me.Q050PanelLayout.ColumnCount = 2
        Me.Q050PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q050PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q050PanelLayout.Controls.Add(Me.tlpGuideQ050, 1, 2)
        Me.Q050PanelLayout.Controls.Add(Me.Q050Heading, 0, 0)
        Me.Q050PanelLayout.Controls.Add(Me.Q050Layout, 1, 1)
        Me.Q050PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q050PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q050PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q050PanelLayout.Name = "tlpPnlQ050"
        Me.Q050PanelLayout.RowCount = 3
        Me.Q050PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Q050PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Q050PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Q050PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q050PanelLayout.TabIndex = 17
        '
        'tlpGuideQ050
        '
        Me.tlpGuideQ050.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ050.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ050.ColumnCount = 2
        Me.tlpGuideQ050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ050.Controls.Add(Me.Label8, 1, 2)
        Me.tlpGuideQ050.Controls.Add(Me.Label9, 1, 1)
        Me.tlpGuideQ050.Controls.Add(Me.Label10, 0, 2)
        Me.tlpGuideQ050.Controls.Add(Me.Label11, 0, 0)
        Me.tlpGuideQ050.Controls.Add(Me.Label12, 0, 1)
        Me.tlpGuideQ050.Controls.Add(Me.Label13, 1, 0)
        Me.tlpGuideQ050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ050.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ050.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ050.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ050.Name = "tlpGuideQ050"
        Me.tlpGuideQ050.RowCount = 3
        Me.tlpGuideQ050.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpGuideQ050.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpGuideQ050.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpGuideQ050.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ050.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(127, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label8.Size = New System.Drawing.Size(594, 32)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "半分未満しかできない。"
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(127, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label9.Size = New System.Drawing.Size(594, 62)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "着替えの動作の半分以上は自分でできるが、全部はできない。または、靴下や靴の装着、" & _
            "ズボンのベルトやファスナーが操作できない。"
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label10.Size = New System.Drawing.Size(116, 32)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "できない"
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label11.Size = New System.Drawing.Size(116, 62)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "できる"
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label12.Size = New System.Drawing.Size(116, 62)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "少しできる"
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(127, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label13.Size = New System.Drawing.Size(594, 62)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "ふだんの衣服を着たり脱いだりできる。靴と靴下も含める。"
        '
        'Q050Heading
        '
        Me.Q050Heading.AutoSize = True
        Me.Q050PanelLayout.SetColumnSpan(Me.Q050Heading, 2)
        Me.Q050Heading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q050Heading.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q050Heading.Location = New System.Drawing.Point(5, 5)
        Me.Q050Heading.Margin = New System.Windows.Forms.Padding(5)
        Me.Q050Heading.Name = "lblQ050"
        Me.Q050Heading.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q050Heading.Size = New System.Drawing.Size(753, 45)
        Me.Q050Heading.TabIndex = 5
        Me.Q050Heading.Text = "５．下半身の着替え動作"
        '
        'Q050Layout
        '
        Me.Q050Layout.ColumnCount = 3
        Me.Q050Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q050Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Q050Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Q050Layout.Controls.Add(Me.optQ050_0, 0, 0)
        Me.Q050Layout.Controls.Add(Me.optQ050_2, 2, 0)
        Me.Q050Layout.Controls.Add(Me.optQ050_1, 1, 0)
        Me.Q050Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q050Layout.Location = New System.Drawing.Point(41, 58)
        Me.Q050Layout.Name = "tlpQ050"
        Me.Q050Layout.RowCount = 1
        Me.Q050Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Q050Layout.Size = New System.Drawing.Size(719, 27)
        Me.Q050Layout.TabIndex = 6
        '
        'optQ050_0
        '
        Me.optQ050_0.AutoSize = True
        Me.optQ050_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ050_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ050_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ050_0.Name = "optQ050_0"
        Me.optQ050_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ050_0.TabIndex = 4
        Me.optQ050_0.Tag = "8"
        Me.optQ050_0.Text = "できる(8)"
        Me.optQ050_0.UseVisualStyleBackColor = True
        '
        'optQ050_2
        '
        Me.optQ050_2.AutoSize = True
        Me.optQ050_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ050_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ050_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ050_2.Name = "optQ050_2"
        Me.optQ050_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ050_2.TabIndex = 6
        Me.optQ050_2.Tag = "0"
        Me.optQ050_2.Text = "できない(0)"
        Me.optQ050_2.UseVisualStyleBackColor = True
        '
        'optQ050_1
        '
        Me.optQ050_1.AutoSize = True
        Me.optQ050_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ050_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ050_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ050_1.Name = "optQ050_1"
        Me.optQ050_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ050_1.TabIndex = 5
        Me.optQ050_1.Tag = "4"
        Me.optQ050_1.Text = "少しできる(4)"
        Me.optQ050_1.UseVisualStyleBackColor = True
        '
        'Q051Panel
        '
        Me.Q051Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Q051Panel.Controls.Add(Me.Q051PanelLayout)
        Me.Q051Panel.Location = New System.Drawing.Point(17, 1360)
        Me.Q051Panel.Name = "pnlQ051"
        Me.Q051Panel.Size = New System.Drawing.Size(765, 250)
        Me.Q051Panel.TabIndex = 23
        '
        'Q051PanelLayout
        '
        Me.Q051PanelLayout.ColumnCount = 2
        Me.Q051PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q051PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q051PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Q051PanelLayout.Controls.Add(Me.Label20, 0, 1)
        Me.Q051PanelLayout.Controls.Add(Me.Question051Label, 0, 0)
        Me.Q051PanelLayout.Controls.Add(Me.Question051Layout, 1, 2)
        Me.Q051PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q051PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q051PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q051PanelLayout.Name = "tlpPnlQ051"
        Me.Q051PanelLayout.RowCount = 4
        Me.Q051PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.Q051PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.Q051PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Q051PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q051PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q051PanelLayout.TabIndex = 17
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Q051PanelLayout.SetColumnSpan(Me.Label20, 2)
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(5, 42)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5)
        Me.Label20.Name = "Label20"
        Me.Label20.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label20.Size = New System.Drawing.Size(753, 27)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "装具や義足の装着"
        '
        'Question051Label
        '
        Me.Question051Label.AutoSize = True
        Me.Q051PanelLayout.SetColumnSpan(Me.Question051Label, 2)
        Me.Question051Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question051Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question051Label.ForeColor = System.Drawing.Color.Blue
        Me.Question051Label.Location = New System.Drawing.Point(5, 5)
        Me.Question051Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question051Label.Name = "lblQ051"
        Me.Question051Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question051Label.Size = New System.Drawing.Size(753, 27)
        Me.Question051Label.TabIndex = 7
        Me.Question051Label.Text = "５'．装具や義足をしている人のみ入力して下さい"
        '
        'Question051Layout
        '
        Me.Question051Layout.ColumnCount = 3
        Me.Question051Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question051Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question051Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question051Layout.Controls.Add(Me.optQ051_0, 0, 0)
        Me.Question051Layout.Controls.Add(Me.optQ051_2, 2, 0)
        Me.Question051Layout.Controls.Add(Me.optQ051_1, 1, 0)
        Me.Question051Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question051Layout.Location = New System.Drawing.Point(41, 77)
        Me.Question051Layout.Name = "tlpQ051"
        Me.Question051Layout.RowCount = 1
        Me.Question051Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Question051Layout.Size = New System.Drawing.Size(719, 43)
        Me.Question051Layout.TabIndex = 6
        '
        'optQ051_0
        '
        Me.optQ051_0.AutoSize = True
        Me.optQ051_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ051_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ051_0.Location = New System.Drawing.Point(3, 20)
        Me.optQ051_0.Name = "optQ051_0"
        Me.optQ051_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ051_0.TabIndex = 4
        Me.optQ051_0.Tag = "-"
        Me.optQ051_0.Text = "対象外"
        Me.optQ051_0.UseVisualStyleBackColor = True
        '
        'optQ051_2
        '
        Me.optQ051_2.AutoSize = True
        Me.optQ051_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ051_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ051_2.Location = New System.Drawing.Point(477, 20)
        Me.optQ051_2.Name = "optQ051_2"
        Me.optQ051_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ051_2.TabIndex = 6
        Me.optQ051_2.Tag = "-2"
        Me.optQ051_2.Text = "できない(-2)"
        Me.optQ051_2.UseVisualStyleBackColor = True
        '
        'optQ051_1
        '
        Me.optQ051_1.AutoSize = True
        Me.optQ051_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ051_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ051_1.Location = New System.Drawing.Point(240, 20)
        Me.optQ051_1.Name = "optQ051_1"
        Me.optQ051_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ051_1.TabIndex = 5
        Me.optQ051_1.Tag = "0"
        Me.optQ051_1.Text = "できる(0)"
        Me.optQ051_1.UseVisualStyleBackColor = True
        '
        'Question060Panel
        '
        Me.Question060Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question060Panel.Controls.Add(Me.Question060PanelLayout)
        Me.Question060Panel.Location = New System.Drawing.Point(17, 1630)
        Me.Question060Panel.Name = "pnlQ060"
        Me.Question060Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question060Panel.TabIndex = 23
        '
        'Question060PanelLayout
        '
        Me.Question060PanelLayout.ColumnCount = 2
        Me.Question060PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question060PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question060PanelLayout.Controls.Add(Me.tlpGuideQ060, 1, 2)
        Me.Question060PanelLayout.Controls.Add(Me.Question060Label, 0, 0)
        Me.Question060PanelLayout.Controls.Add(Me.Question060Layout, 1, 1)
        Me.Question060PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question060PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question060PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Question060PanelLayout.Name = "tlpPnlQ060"
        Me.Question060PanelLayout.RowCount = 3
        Me.Question060PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Question060PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Question060PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Question060PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Question060PanelLayout.TabIndex = 17
        '
        'tlpGuideQ060
        '
        Me.tlpGuideQ060.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ060.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ060.ColumnCount = 2
        Me.tlpGuideQ060.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ060.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ060.Controls.Add(Me.Label15, 1, 2)
        Me.tlpGuideQ060.Controls.Add(Me.Label16, 1, 1)
        Me.tlpGuideQ060.Controls.Add(Me.Label17, 0, 2)
        Me.tlpGuideQ060.Controls.Add(Me.Label18, 0, 0)
        Me.tlpGuideQ060.Controls.Add(Me.Label19, 0, 1)
        Me.tlpGuideQ060.Controls.Add(Me.Label21, 1, 0)
        Me.tlpGuideQ060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ060.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ060.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ060.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ060.Name = "tlpGuideQ060"
        Me.tlpGuideQ060.RowCount = 3
        Me.tlpGuideQ060.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ060.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ060.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ060.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ060.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(127, 105)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label15.Size = New System.Drawing.Size(594, 54)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "半分未満しかできない。"
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(127, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label16.Size = New System.Drawing.Size(594, 51)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "トイレの動作の半分以上はできるが、全部はできない。"
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(4, 105)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label17.Size = New System.Drawing.Size(116, 54)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "できない"
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label18.Size = New System.Drawing.Size(116, 51)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "できる"
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label19.Size = New System.Drawing.Size(116, 51)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "少しできる"
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(127, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label21.Size = New System.Drawing.Size(594, 51)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "衣服の上げ下げ、後始末、水洗ができる。"
        '
        'Question060Label
        '
        Me.Question060Label.AutoSize = True
        Me.Question060PanelLayout.SetColumnSpan(Me.Question060Label, 2)
        Me.Question060Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question060Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question060Label.Location = New System.Drawing.Point(5, 5)
        Me.Question060Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question060Label.Name = "lblQ060"
        Me.Question060Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question060Label.Size = New System.Drawing.Size(753, 45)
        Me.Question060Label.TabIndex = 5
        Me.Question060Label.Text = "６．トイレの動作"
        '
        'Question060Layout
        '
        Me.Question060Layout.ColumnCount = 3
        Me.Question060Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question060Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question060Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question060Layout.Controls.Add(Me.optQ060_0, 0, 0)
        Me.Question060Layout.Controls.Add(Me.optQ060_2, 2, 0)
        Me.Question060Layout.Controls.Add(Me.optQ060_1, 1, 0)
        Me.Question060Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question060Layout.Location = New System.Drawing.Point(41, 58)
        Me.Question060Layout.Name = "tlpQ060"
        Me.Question060Layout.RowCount = 1
        Me.Question060Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Question060Layout.Size = New System.Drawing.Size(719, 27)
        Me.Question060Layout.TabIndex = 6
        '
        'optQ060_0
        '
        Me.optQ060_0.AutoSize = True
        Me.optQ060_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ060_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ060_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ060_0.Name = "optQ060_0"
        Me.optQ060_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ060_0.TabIndex = 4
        Me.optQ060_0.Tag = "5"
        Me.optQ060_0.Text = "できる(5)"
        Me.optQ060_0.UseVisualStyleBackColor = True
        '
        'optQ060_2
        '
        Me.optQ060_2.AutoSize = True
        Me.optQ060_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ060_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ060_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ060_2.Name = "optQ060_2"
        Me.optQ060_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ060_2.TabIndex = 6
        Me.optQ060_2.Tag = "0"
        Me.optQ060_2.Text = "できない(0)"
        Me.optQ060_2.UseVisualStyleBackColor = True
        '
        'optQ060_1
        '
        Me.optQ060_1.AutoSize = True
        Me.optQ060_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ060_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ060_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ060_1.Name = "optQ060_1"
        Me.optQ060_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ060_1.TabIndex = 5
        Me.optQ060_1.Tag = "3"
        Me.optQ060_1.Text = "少しできる(3)"
        Me.optQ060_1.UseVisualStyleBackColor = True
        '
        'Question070Panel
        '
        Me.Question070Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question070Panel.Controls.Add(Me.Question070PanelLayout)
        Me.Question070Panel.Location = New System.Drawing.Point(17, 1900)
        Me.Question070Panel.Name = "pnlQ070"
        Me.Question070Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question070Panel.TabIndex = 24
        '
        'Question070PanelLayout
        '
        Me.Question070PanelLayout.ColumnCount = 2
        Me.Question070PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question070PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question070PanelLayout.Controls.Add(Me.tlpGuideQ070, 1, 2)
        Me.Question070PanelLayout.Controls.Add(Me.Question070Label, 0, 0)
        Me.Question070PanelLayout.Controls.Add(Me.Question070Layout, 1, 1)
        Me.Question070PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question070PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question070PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Question070PanelLayout.Name = "tlpPnlQ070"
        Me.Question070PanelLayout.RowCount = 3
        Me.Question070PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Question070PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Question070PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Question070PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Question070PanelLayout.TabIndex = 17
        '
        'tlpGuideQ070
        '
        Me.tlpGuideQ070.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ070.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ070.ColumnCount = 2
        Me.tlpGuideQ070.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ070.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ070.Controls.Add(Me.Label14, 1, 2)
        Me.tlpGuideQ070.Controls.Add(Me.Label22, 1, 1)
        Me.tlpGuideQ070.Controls.Add(Me.Label23, 0, 2)
        Me.tlpGuideQ070.Controls.Add(Me.Label24, 0, 0)
        Me.tlpGuideQ070.Controls.Add(Me.Label25, 0, 1)
        Me.tlpGuideQ070.Controls.Add(Me.Label26, 1, 0)
        Me.tlpGuideQ070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ070.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ070.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ070.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ070.Name = "tlpGuideQ070"
        Me.tlpGuideQ070.RowCount = 3
        Me.tlpGuideQ070.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGuideQ070.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpGuideQ070.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpGuideQ070.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ070.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(127, 120)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label14.Size = New System.Drawing.Size(594, 39)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "ほぼ毎日失敗がある。または、管を用いて尿を出してもらう。"
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(127, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label22.Size = New System.Drawing.Size(594, 39)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "失敗はあるが毎日ではない。または、自己導尿が完全にはできない。"
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub

End Class
