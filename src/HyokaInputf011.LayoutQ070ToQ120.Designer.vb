Partial Public Class HyokaInputf011
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(4, 120)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label23.Size = New System.Drawing.Size(116, 39)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "できない"
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(4, 1)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label24.Size = New System.Drawing.Size(116, 78)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "できる"
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(4, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label25.Size = New System.Drawing.Size(116, 39)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "少しできる"
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(127, 1)
        Me.Label26.Name = "Label26"
        Me.Label26.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label26.Size = New System.Drawing.Size(594, 78)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "尿もれや尿閉はない。または、排尿障害があってもじぶんで管を用いて尿を出す方法(自己導尿)の指導を受けており、実行できる。"
        '
        'Question070Label
        '
        Me.Question070Label.AutoSize = True
        Me.Question070PanelLayout.SetColumnSpan(Me.Question070Label, 2)
        Me.Question070Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question070Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question070Label.Location = New System.Drawing.Point(5, 5)
        Me.Question070Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question070Label.Name = "Question070Label"
        Me.Question070Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question070Label.Size = New System.Drawing.Size(753, 45)
        Me.Question070Label.TabIndex = 5
        Me.Question070Label.Text = "７．排尿の管理"
        '
        'Question070Layout
        '
        Me.Question070Layout.ColumnCount = 3
        Me.Question070Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question070Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question070Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question070Layout.Controls.Add(Me.optQ070_0, 0, 0)
        Me.Question070Layout.Controls.Add(Me.optQ070_2, 2, 0)
        Me.Question070Layout.Controls.Add(Me.optQ070_1, 1, 0)
        Me.Question070Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question070Layout.Location = New System.Drawing.Point(41, 58)
        Me.Question070Layout.Name = "Question070Layout"
        Me.Question070Layout.RowCount = 1
        Me.Question070Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Question070Layout.Size = New System.Drawing.Size(719, 27)
        Me.Question070Layout.TabIndex = 6
        '
        'optQ070_0
        '
        Me.optQ070_0.AutoSize = True
        Me.optQ070_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ070_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ070_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ070_0.Name = "optQ070_0"
        Me.optQ070_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ070_0.TabIndex = 4
        Me.optQ070_0.Tag = "10"
        Me.optQ070_0.Text = "できる(10)"
        Me.optQ070_0.UseVisualStyleBackColor = True
        '
        'optQ070_2
        '
        Me.optQ070_2.AutoSize = True
        Me.optQ070_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ070_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ070_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ070_2.Name = "optQ070_2"
        Me.optQ070_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ070_2.TabIndex = 6
        Me.optQ070_2.Tag = "0"
        Me.optQ070_2.Text = "できない(0)"
        Me.optQ070_2.UseVisualStyleBackColor = True
        '
        'optQ070_1
        '
        Me.optQ070_1.AutoSize = True
        Me.optQ070_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ070_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ070_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ070_1.Name = "optQ070_1"
        Me.optQ070_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ070_1.TabIndex = 5
        Me.optQ070_1.Tag = "5"
        Me.optQ070_1.Text = "少しできる(5)"
        Me.optQ070_1.UseVisualStyleBackColor = True
        '
        'Question080Panel
        '
        Me.Question080Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question080Panel.Controls.Add(Me.Question080PanelLayout)
        Me.Question080Panel.Location = New System.Drawing.Point(17, 2170)
        Me.Question080Panel.Name = "Question080Panel"
        Me.Question080Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question080Panel.TabIndex = 25
        '
        'Question080PanelLayout
        '
        Me.Question080PanelLayout.ColumnCount = 2
        Me.Question080PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question080PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question080PanelLayout.Controls.Add(Me.tlpGuideQ080, 1, 2)
        Me.Question080PanelLayout.Controls.Add(Me.Question080Label, 0, 0)
        Me.Question080PanelLayout.Controls.Add(Me.Question080Layout, 1, 1)
        Me.Question080PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question080PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question080PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Question080PanelLayout.Name = "Question080PanelLayout"
        Me.Question080PanelLayout.RowCount = 3
        Me.Question080PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Question080PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Question080PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Question080PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Question080PanelLayout.TabIndex = 17
        '
        'tlpGuideQ080
        '
        Me.tlpGuideQ080.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ080.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ080.ColumnCount = 2
        Me.tlpGuideQ080.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ080.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ080.Controls.Add(Me.Label27, 1, 2)
        Me.tlpGuideQ080.Controls.Add(Me.Label28, 1, 1)
        Me.tlpGuideQ080.Controls.Add(Me.Label29, 0, 2)
        Me.tlpGuideQ080.Controls.Add(Me.Label30, 0, 0)
        Me.tlpGuideQ080.Controls.Add(Me.Label31, 0, 1)
        Me.tlpGuideQ080.Controls.Add(Me.Label32, 1, 0)
        Me.tlpGuideQ080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ080.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ080.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ080.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ080.Name = "tlpGuideQ080"
        Me.tlpGuideQ080.RowCount = 3
        Me.tlpGuideQ080.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ080.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ080.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ080.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ080.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(127, 105)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label27.Size = New System.Drawing.Size(594, 54)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "ほぼ毎日失敗がある。または、坐薬の挿入や浣腸をしてもらう。"
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(127, 53)
        Me.Label28.Name = "Label28"
        Me.Label28.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label28.Size = New System.Drawing.Size(594, 51)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "時々失敗はあるが毎日ではない。または、坐薬挿入や浣腸が自分では完全にできない。"
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(4, 105)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label29.Size = New System.Drawing.Size(116, 54)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "できない"
        '
        'Label30
        '
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(4, 1)
        Me.Label30.Name = "Label30"
        Me.Label30.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label30.Size = New System.Drawing.Size(116, 51)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "できる"
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(4, 53)
        Me.Label31.Name = "Label31"
        Me.Label31.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label31.Size = New System.Drawing.Size(116, 51)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "少しできる"
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(127, 1)
        Me.Label32.Name = "Label32"
        Me.Label32.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label32.Size = New System.Drawing.Size(594, 51)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "大便がもれることはない。"
        '
        'Question080Label
        '
        Me.Question080Label.AutoSize = True
        Me.Question080PanelLayout.SetColumnSpan(Me.Question080Label, 2)
        Me.Question080Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question080Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question080Label.Location = New System.Drawing.Point(5, 5)
        Me.Question080Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question080Label.Name = "Question080Label"
        Me.Question080Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question080Label.Size = New System.Drawing.Size(753, 45)
        Me.Question080Label.TabIndex = 5
        Me.Question080Label.Text = "８．排便の管理"
        '
        'Question080Layout
        '
        Me.Question080Layout.ColumnCount = 3
        Me.Question080Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question080Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question080Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question080Layout.Controls.Add(Me.optQ080_0, 0, 0)
        Me.Question080Layout.Controls.Add(Me.optQ080_2, 2, 0)
        Me.Question080Layout.Controls.Add(Me.optQ080_1, 1, 0)
        Me.Question080Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question080Layout.Location = New System.Drawing.Point(41, 58)
        Me.Question080Layout.Name = "Question080Layout"
        Me.Question080Layout.RowCount = 1
        Me.Question080Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Question080Layout.Size = New System.Drawing.Size(719, 27)
        Me.Question080Layout.TabIndex = 6
        '
        'optQ080_0
        '
        Me.optQ080_0.AutoSize = True
        Me.optQ080_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ080_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ080_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ080_0.Name = "optQ080_0"
        Me.optQ080_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ080_0.TabIndex = 4
        Me.optQ080_0.Tag = "10"
        Me.optQ080_0.Text = "できる(10)"
        Me.optQ080_0.UseVisualStyleBackColor = True
        '
        'optQ080_2
        '
        Me.optQ080_2.AutoSize = True
        Me.optQ080_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ080_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ080_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ080_2.Name = "optQ080_2"
        Me.optQ080_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ080_2.TabIndex = 6
        Me.optQ080_2.Tag = "0"
        Me.optQ080_2.Text = "できない(0)"
        Me.optQ080_2.UseVisualStyleBackColor = True
        '
        'optQ080_1
        '
        Me.optQ080_1.AutoSize = True
        Me.optQ080_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ080_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ080_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ080_1.Name = "optQ080_1"
        Me.optQ080_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ080_1.TabIndex = 5
        Me.optQ080_1.Tag = "5"
        Me.optQ080_1.Text = "少しできる(5)"
        Me.optQ080_1.UseVisualStyleBackColor = True
        '
        'Question090Panel
        '
        Me.Question090Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question090Panel.Controls.Add(Me.Question090PanelLayout)
        Me.Question090Panel.Location = New System.Drawing.Point(17, 2440)
        Me.Question090Panel.Name = "Question090Panel"
        Me.Question090Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question090Panel.TabIndex = 26
        '
        'Question090PanelLayout
        '
        Me.Question090PanelLayout.ColumnCount = 2
        Me.Question090PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question090PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question090PanelLayout.Controls.Add(Me.tlpGuideQ090, 1, 2)
        Me.Question090PanelLayout.Controls.Add(Me.Question090Label, 0, 0)
        Me.Question090PanelLayout.Controls.Add(Me.Question090Layout, 1, 1)
        Me.Question090PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question090PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question090PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Question090PanelLayout.Name = "Question090PanelLayout"
        Me.Question090PanelLayout.RowCount = 3
        Me.Question090PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Question090PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Question090PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Question090PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Question090PanelLayout.TabIndex = 17
        '
        'tlpGuideQ090
        '
        Me.tlpGuideQ090.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ090.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ090.ColumnCount = 2
        Me.tlpGuideQ090.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ090.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ090.Controls.Add(Me.Label33, 1, 2)
        Me.tlpGuideQ090.Controls.Add(Me.Label34, 1, 1)
        Me.tlpGuideQ090.Controls.Add(Me.Label35, 0, 2)
        Me.tlpGuideQ090.Controls.Add(Me.Label60, 0, 0)
        Me.tlpGuideQ090.Controls.Add(Me.Label61, 0, 1)
        Me.tlpGuideQ090.Controls.Add(Me.Label62, 1, 0)
        Me.tlpGuideQ090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ090.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ090.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ090.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ090.Name = "tlpGuideQ090"
        Me.tlpGuideQ090.RowCount = 3
        Me.tlpGuideQ090.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ090.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ090.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ090.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ090.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(127, 105)
        Me.Label33.Name = "Label33"
        Me.Label33.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label33.Size = New System.Drawing.Size(594, 54)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "体を支え、持ち上げる程の手伝いがいる。または、全く自分ではできない。"
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(127, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label34.Size = New System.Drawing.Size(594, 51)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "手伝ってもらうか、そばに付き添ってもらえばできる。"
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(4, 105)
        Me.Label35.Name = "Label35"
        Me.Label35.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label35.Size = New System.Drawing.Size(116, 54)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "できない"
        '
        'Label60
        '
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(4, 1)
        Me.Label60.Name = "Label60"
        Me.Label60.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label60.Size = New System.Drawing.Size(116, 51)
        Me.Label60.TabIndex = 1
        Me.Label60.Text = "できる"
        '
        'Label61
        '
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label61.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(4, 53)
        Me.Label61.Name = "Label61"
        Me.Label61.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label61.Size = New System.Drawing.Size(116, 51)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "少しできる"
        '
        'Label62
        '
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label62.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(127, 1)
        Me.Label62.Name = "Label62"
        Me.Label62.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label62.Size = New System.Drawing.Size(594, 51)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "手すりを利用してもよい。"
        '
        'Question090Label
        '
        Me.Question090Label.AutoSize = True
        Me.Question090PanelLayout.SetColumnSpan(Me.Question090Label, 2)
        Me.Question090Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question090Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question090Label.Location = New System.Drawing.Point(5, 5)
        Me.Question090Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question090Label.Name = "Question090Label"
        Me.Question090Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question090Label.Size = New System.Drawing.Size(753, 45)
        Me.Question090Label.TabIndex = 5
        Me.Question090Label.Text = "９．椅子やベッドに坐り立ち上がる動作"
        '
        'Question090Layout
        '
        Me.Question090Layout.ColumnCount = 3
        Me.Question090Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question090Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question090Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question090Layout.Controls.Add(Me.optQ090_0, 0, 0)
        Me.Question090Layout.Controls.Add(Me.optQ090_2, 2, 0)
        Me.Question090Layout.Controls.Add(Me.optQ090_1, 1, 0)
        Me.Question090Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question090Layout.Location = New System.Drawing.Point(41, 58)
        Me.Question090Layout.Name = "Question090Layout"
        Me.Question090Layout.RowCount = 1
        Me.Question090Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Question090Layout.Size = New System.Drawing.Size(719, 27)
        Me.Question090Layout.TabIndex = 6
        '
        'optQ090_0
        '
        Me.optQ090_0.AutoSize = True
        Me.optQ090_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ090_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ090_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ090_0.Name = "optQ090_0"
        Me.optQ090_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ090_0.TabIndex = 4
        Me.optQ090_0.Tag = "5"
        Me.optQ090_0.Text = "できる(5)"
        Me.optQ090_0.UseVisualStyleBackColor = True
        '
        'optQ090_2
        '
        Me.optQ090_2.AutoSize = True
        Me.optQ090_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ090_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ090_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ090_2.Name = "optQ090_2"
        Me.optQ090_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ090_2.TabIndex = 6
        Me.optQ090_2.Tag = "0"
        Me.optQ090_2.Text = "できない(0)"
        Me.optQ090_2.UseVisualStyleBackColor = True
        '
        'optQ090_1
        '
        Me.optQ090_1.AutoSize = True
        Me.optQ090_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ090_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ090_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ090_1.Name = "optQ090_1"
        Me.optQ090_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ090_1.TabIndex = 5
        Me.optQ090_1.Tag = "3"
        Me.optQ090_1.Text = "少しできる(3)"
        Me.optQ090_1.UseVisualStyleBackColor = True
        '
        'Question100Panel
        '
        Me.Question100Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question100Panel.Controls.Add(Me.Question100PanelLayout)
        Me.Question100Panel.Location = New System.Drawing.Point(17, 2710)
        Me.Question100Panel.Name = "Question100Panel"
        Me.Question100Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question100Panel.TabIndex = 27
        '
        'Question100PanelLayout
        '
        Me.Question100PanelLayout.ColumnCount = 2
        Me.Question100PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question100PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question100PanelLayout.Controls.Add(Me.tlpGuideQ100, 1, 2)
        Me.Question100PanelLayout.Controls.Add(Me.Question100Label, 0, 0)
        Me.Question100PanelLayout.Controls.Add(Me.Question100Layout, 1, 1)
        Me.Question100PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question100PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question100PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Question100PanelLayout.Name = "Question100PanelLayout"
        Me.Question100PanelLayout.RowCount = 3
        Me.Question100PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.Question100PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.Question100PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.Question100PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Question100PanelLayout.TabIndex = 17
        '
        'tlpGuideQ100
        '
        Me.tlpGuideQ100.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ100.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ100.ColumnCount = 2
        Me.tlpGuideQ100.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ100.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ100.Controls.Add(Me.Label63, 1, 2)
        Me.tlpGuideQ100.Controls.Add(Me.Label64, 1, 1)
        Me.tlpGuideQ100.Controls.Add(Me.Label65, 0, 2)
        Me.tlpGuideQ100.Controls.Add(Me.Label66, 0, 0)
        Me.tlpGuideQ100.Controls.Add(Me.Label67, 0, 1)
        Me.tlpGuideQ100.Controls.Add(Me.Label68, 1, 0)
        Me.tlpGuideQ100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ100.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ100.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ100.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ100.Name = "tlpGuideQ100"
        Me.tlpGuideQ100.RowCount = 3
        Me.tlpGuideQ100.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ100.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ100.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ100.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ100.TabIndex = 1
        '
        'Label63
        '
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label63.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(127, 105)
        Me.Label63.Name = "Label63"
        Me.Label63.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label63.Size = New System.Drawing.Size(594, 54)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "体を支え、持ち上げる程の手伝いがいる。または、全く自分ではできない。"
        '
        'Label64
        '
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label64.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(127, 53)
        Me.Label64.Name = "Label64"
        Me.Label64.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label64.Size = New System.Drawing.Size(594, 51)
        Me.Label64.TabIndex = 5
        Me.Label64.Text = "手伝ってもらうか、そばに付き添ってもらえばできる。"
        '
        'Label65
        '
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label65.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.Location = New System.Drawing.Point(4, 105)
        Me.Label65.Name = "Label65"
        Me.Label65.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label65.Size = New System.Drawing.Size(116, 54)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "できない"
        '
        'Label66
        '
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label66.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(4, 1)
        Me.Label66.Name = "Label66"
        Me.Label66.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label66.Size = New System.Drawing.Size(116, 51)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "できる"
        '
        'Label67
        '
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label67.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.Location = New System.Drawing.Point(4, 53)
        Me.Label67.Name = "Label67"
        Me.Label67.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label67.Size = New System.Drawing.Size(116, 51)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "少しできる"
        '
        'Label68
        '
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label68.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(127, 1)
        Me.Label68.Name = "Label68"
        Me.Label68.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label68.Size = New System.Drawing.Size(594, 51)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = "手すりを利用してもよい。"
        '
        'Question100Label
        '
        Me.Question100Label.AutoSize = True
        Me.Question100PanelLayout.SetColumnSpan(Me.Question100Label, 2)
        Me.Question100Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question100Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question100Label.Location = New System.Drawing.Point(5, 5)
        Me.Question100Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question100Label.Name = "Question100Label"
        Me.Question100Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question100Label.Size = New System.Drawing.Size(753, 45)
        Me.Question100Label.TabIndex = 5
        Me.Question100Label.Text = "１０．便座へ坐り立ち上がる動作"
        '
        'Question100Layout
        '
        Me.Question100Layout.ColumnCount = 3
        Me.Question100Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question100Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.Question100Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.Question100Layout.Controls.Add(Me.optQ100_0, 0, 0)
        Me.Question100Layout.Controls.Add(Me.optQ100_2, 2, 0)
        Me.Question100Layout.Controls.Add(Me.optQ100_1, 1, 0)
        Me.Question100Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question100Layout.Location = New System.Drawing.Point(41, 58)
        Me.Question100Layout.Name = "Question100Layout"
        Me.Question100Layout.RowCount = 1
        Me.Question100Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Question100Layout.Size = New System.Drawing.Size(719, 27)
        Me.Question100Layout.TabIndex = 6
        '
        'optQ100_0
        '
        Me.optQ100_0.AutoSize = True
        Me.optQ100_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ100_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ100_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ100_0.Name = "optQ100_0"
        Me.optQ100_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ100_0.TabIndex = 4
        Me.optQ100_0.Tag = "5"
        Me.optQ100_0.Text = "できる(5)"
        Me.optQ100_0.UseVisualStyleBackColor = True
        '
        'optQ100_2
        '
        Me.optQ100_2.AutoSize = True
        Me.optQ100_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ100_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ100_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ100_2.Name = "optQ100_2"
        Me.optQ100_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ100_2.TabIndex = 6
        Me.optQ100_2.Tag = "0"
        Me.optQ100_2.Text = "できない(0)"
        Me.optQ100_2.UseVisualStyleBackColor = True
        '
        'optQ100_1
        '
        Me.optQ100_1.AutoSize = True
        Me.optQ100_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ100_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ100_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ100_1.Name = "optQ100_1"
        Me.optQ100_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ100_1.TabIndex = 5
        Me.optQ100_1.Tag = "3"
        Me.optQ100_1.Text = "少しできる(3)"
        Me.optQ100_1.UseVisualStyleBackColor = True
        '
        'pnlQ110
        '
        Me.pnlQ110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ110.Controls.Add(Me.tlpPnlQ110)
        Me.pnlQ110.Location = New System.Drawing.Point(17, 2980)
        Me.pnlQ110.Name = "pnlQ110"
        Me.pnlQ110.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ110.TabIndex = 28
        '
        'tlpPnlQ110
        '
        Me.tlpPnlQ110.ColumnCount = 2
        Me.tlpPnlQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ110.Controls.Add(Me.tlpGuideQ110, 1, 2)
        Me.tlpPnlQ110.Controls.Add(Me.lblQ110, 0, 0)
        Me.tlpPnlQ110.Controls.Add(Me.tlpQ110, 1, 1)
        Me.tlpPnlQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ110.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ110.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ110.Name = "tlpPnlQ110"
        Me.tlpPnlQ110.RowCount = 3
        Me.tlpPnlQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.tlpPnlQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.tlpPnlQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.tlpPnlQ110.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ110.TabIndex = 17
        '
        'tlpGuideQ110
        '
        Me.tlpGuideQ110.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ110.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ110.ColumnCount = 2
        Me.tlpGuideQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ110.Controls.Add(Me.Label69, 1, 2)
        Me.tlpGuideQ110.Controls.Add(Me.Label70, 1, 1)
        Me.tlpGuideQ110.Controls.Add(Me.Label71, 0, 2)
        Me.tlpGuideQ110.Controls.Add(Me.Label72, 0, 0)
        Me.tlpGuideQ110.Controls.Add(Me.Label73, 0, 1)
        Me.tlpGuideQ110.Controls.Add(Me.Label74, 1, 0)
        Me.tlpGuideQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ110.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ110.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ110.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ110.Name = "tlpGuideQ110"
        Me.tlpGuideQ110.RowCount = 3
        Me.tlpGuideQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ110.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ110.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(127, 105)
        Me.Label69.Name = "Label69"
        Me.Label69.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label69.Size = New System.Drawing.Size(594, 54)
        Me.Label69.TabIndex = 6
        Me.Label69.Text = "体を支え、持ち上げる程の手伝いがいる。または、全く自分ではできない。"
        '
        'Label70
        '
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(127, 53)
        Me.Label70.Name = "Label70"
        Me.Label70.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label70.Size = New System.Drawing.Size(594, 51)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "手伝ってもらうか、そばに付き添ってもらえばできる。"
        '
        'Label71
        '
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label71.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.Location = New System.Drawing.Point(4, 105)
        Me.Label71.Name = "Label71"
        Me.Label71.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label71.Size = New System.Drawing.Size(116, 54)
        Me.Label71.TabIndex = 3
        Me.Label71.Text = "できない"
        '
        'Label72
        '
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(4, 1)
        Me.Label72.Name = "Label72"
        Me.Label72.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label72.Size = New System.Drawing.Size(116, 51)
        Me.Label72.TabIndex = 1
        Me.Label72.Text = "できる"
        '
        'Label73
        '
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label73.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.Location = New System.Drawing.Point(4, 53)
        Me.Label73.Name = "Label73"
        Me.Label73.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label73.Size = New System.Drawing.Size(116, 51)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "少しできる"
        '
        'Label74
        '
        Me.Label74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label74.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(127, 1)
        Me.Label74.Name = "Label74"
        Me.Label74.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label74.Size = New System.Drawing.Size(594, 51)
        Me.Label74.TabIndex = 4
        Me.Label74.Text = "手すりを利用してもよい。"
        '
        'lblQ110
        '
        Me.lblQ110.AutoSize = True
        Me.tlpPnlQ110.SetColumnSpan(Me.lblQ110, 2)
        Me.lblQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ110.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ110.Location = New System.Drawing.Point(5, 5)
        Me.lblQ110.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ110.Name = "lblQ110"
        Me.lblQ110.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ110.Size = New System.Drawing.Size(753, 45)
        Me.lblQ110.TabIndex = 5
        Me.lblQ110.Text = "１１．浴槽へ入り出る動作"
        '
        'tlpQ110
        '
        Me.tlpQ110.ColumnCount = 3
        Me.tlpQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpQ110.Controls.Add(Me.optQ110_0, 0, 0)
        Me.tlpQ110.Controls.Add(Me.optQ110_2, 2, 0)
        Me.tlpQ110.Controls.Add(Me.optQ110_1, 1, 0)
        Me.tlpQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpQ110.Location = New System.Drawing.Point(41, 58)
        Me.tlpQ110.Name = "tlpQ110"
        Me.tlpQ110.RowCount = 1
        Me.tlpQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpQ110.Size = New System.Drawing.Size(719, 27)
        Me.tlpQ110.TabIndex = 6
        '
        'optQ110_0
        '
        Me.optQ110_0.AutoSize = True
        Me.optQ110_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ110_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ110_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ110_0.Name = "optQ110_0"
        Me.optQ110_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ110_0.TabIndex = 4
        Me.optQ110_0.Tag = "5"
        Me.optQ110_0.Text = "できる(5)"
        Me.optQ110_0.UseVisualStyleBackColor = True
        '
        'optQ110_2
        '
        Me.optQ110_2.AutoSize = True
        Me.optQ110_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ110_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ110_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ110_2.Name = "optQ110_2"
        Me.optQ110_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ110_2.TabIndex = 6
        Me.optQ110_2.Tag = "0"
        Me.optQ110_2.Text = "できない(0)"
        Me.optQ110_2.UseVisualStyleBackColor = True
        '
        'optQ110_1
        '
        Me.optQ110_1.AutoSize = True
        Me.optQ110_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ110_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ110_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ110_1.Name = "optQ110_1"
        Me.optQ110_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ110_1.TabIndex = 5
        Me.optQ110_1.Tag = "3"
        Me.optQ110_1.Text = "少しできる(3)"
        Me.optQ110_1.UseVisualStyleBackColor = True
        '
        'pnlQ120
        '
        Me.pnlQ120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ120.Controls.Add(Me.tlpPnlQ120)
        Me.pnlQ120.Location = New System.Drawing.Point(17, 3250)
        Me.pnlQ120.Name = "pnlQ120"
        Me.pnlQ120.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ120.TabIndex = 29
        '
        'tlpPnlQ120
        '
        Me.tlpPnlQ120.ColumnCount = 2
        Me.tlpPnlQ120.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ120.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ120.Controls.Add(Me.tlpGuideQ120, 1, 2)
        Me.tlpPnlQ120.Controls.Add(Me.lblQ120, 0, 0)

    End Sub

End Class
