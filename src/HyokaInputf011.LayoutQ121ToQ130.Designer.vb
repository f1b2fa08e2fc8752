Partial Class HyokaInputf011
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.tlpPnlQ120.Controls.Add(Me.tlpQ120, 1, 1)
        Me.tlpPnlQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ120.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ120.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ120.Name = "tlpPnlQ120"
        Me.tlpPnlQ120.RowCount = 3
        Me.tlpPnlQ120.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.tlpPnlQ120.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.tlpPnlQ120.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.tlpPnlQ120.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ120.TabIndex = 17
        '
        'tlpGuideQ120
        '
        Me.tlpGuideQ120.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ120.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ120.ColumnCount = 2
        Me.tlpGuideQ120.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ120.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ120.Controls.Add(Me.Label75, 1, 2)
        Me.tlpGuideQ120.Controls.Add(Me.Label76, 1, 1)
        Me.tlpGuideQ120.Controls.Add(Me.Label77, 0, 2)
        Me.tlpGuideQ120.Controls.Add(Me.Label78, 0, 0)
        Me.tlpGuideQ120.Controls.Add(Me.Label79, 0, 1)
        Me.tlpGuideQ120.Controls.Add(Me.Label80, 1, 0)
        Me.tlpGuideQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ120.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ120.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ120.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ120.Name = "tlpGuideQ120"
        Me.tlpGuideQ120.RowCount = 3
        Me.tlpGuideQ120.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ120.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ120.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ120.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ120.TabIndex = 1
        '
        'Label75
        '
        Me.Label75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label75.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(127, 105)
        Me.Label75.Name = "Label75"
        Me.Label75.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label75.Size = New System.Drawing.Size(594, 54)
        Me.Label75.TabIndex = 6
        Me.Label75.Text = "体を支え、足を振り出すくらいの手伝いがいる。または、全く歩けない。"
        '
        'Label76
        '
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label76.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.Location = New System.Drawing.Point(127, 53)
        Me.Label76.Name = "Label76"
        Me.Label76.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label76.Size = New System.Drawing.Size(594, 51)
        Me.Label76.TabIndex = 5
        Me.Label76.Text = "手や腰ひもを握ってもらうか、そばに付き添ってもらえば歩ける。"
        '
        'Label77
        '
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label77.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(4, 105)
        Me.Label77.Name = "Label77"
        Me.Label77.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label77.Size = New System.Drawing.Size(116, 54)
        Me.Label77.TabIndex = 3
        Me.Label77.Text = "できない"
        '
        'Label78
        '
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(4, 1)
        Me.Label78.Name = "Label78"
        Me.Label78.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label78.Size = New System.Drawing.Size(116, 51)
        Me.Label78.TabIndex = 1
        Me.Label78.Text = "できる"
        '
        'Label79
        '
        Me.Label79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label79.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(4, 53)
        Me.Label79.Name = "Label79"
        Me.Label79.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label79.Size = New System.Drawing.Size(116, 51)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "少しできる"
        '
        'Label80
        '
        Me.Label80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label80.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(127, 1)
        Me.Label80.Name = "Label80"
        Me.Label80.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label80.Size = New System.Drawing.Size(594, 51)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "自宅の廊下を一往復程度歩ける。手すり、杖、装具を用いてもよい。"
        '
        'lblQ120
        '
        Me.lblQ120.AutoSize = True
        Me.tlpPnlQ120.SetColumnSpan(Me.lblQ120, 2)
        Me.lblQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ120.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ120.Location = New System.Drawing.Point(5, 5)
        Me.lblQ120.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ120.Name = "lblQ120"
        Me.lblQ120.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ120.Size = New System.Drawing.Size(753, 45)
        Me.lblQ120.TabIndex = 5
        Me.lblQ120.Text = "１２．歩く動作"
        '
        'tlpQ120
        '
        Me.tlpQ120.ColumnCount = 3
        Me.tlpQ120.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ120.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ120.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpQ120.Controls.Add(Me.optQ120_0, 0, 0)
        Me.tlpQ120.Controls.Add(Me.optQ120_2, 2, 0)
        Me.tlpQ120.Controls.Add(Me.optQ120_1, 1, 0)
        Me.tlpQ120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpQ120.Location = New System.Drawing.Point(41, 58)
        Me.tlpQ120.Name = "tlpQ120"
        Me.tlpQ120.RowCount = 1
        Me.tlpQ120.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpQ120.Size = New System.Drawing.Size(719, 27)
        Me.tlpQ120.TabIndex = 6
        '
        'optQ120_0
        '
        Me.optQ120_0.AutoSize = True
        Me.optQ120_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ120_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ120_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ120_0.Name = "optQ120_0"
        Me.optQ120_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ120_0.TabIndex = 4
        Me.optQ120_0.Tag = "15"
        Me.optQ120_0.Text = "できる(15)"
        Me.optQ120_0.UseVisualStyleBackColor = True
        '
        'optQ120_2
        '
        Me.optQ120_2.AutoSize = True
        Me.optQ120_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ120_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ120_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ120_2.Name = "optQ120_2"
        Me.optQ120_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ120_2.TabIndex = 6
        Me.optQ120_2.Tag = "0"
        Me.optQ120_2.Text = "できない(0)"
        Me.optQ120_2.UseVisualStyleBackColor = True
        '
        'optQ120_1
        '
        Me.optQ120_1.AutoSize = True
        Me.optQ120_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ120_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ120_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ120_1.Name = "optQ120_1"
        Me.optQ120_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ120_1.TabIndex = 5
        Me.optQ120_1.Tag = "10"
        Me.optQ120_1.Text = "少しできる(10)"
        Me.optQ120_1.UseVisualStyleBackColor = True
        '
        'pnlQ121
        '
        Me.pnlQ121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ121.Controls.Add(Me.tlpPnlQ121)
        Me.pnlQ121.Location = New System.Drawing.Point(17, 3520)
        Me.pnlQ121.Name = "pnlQ121"
        Me.pnlQ121.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ121.TabIndex = 24
        '
        'tlpPnlQ121
        '
        Me.tlpPnlQ121.ColumnCount = 2
        Me.tlpPnlQ121.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ121.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ121.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPnlQ121.Controls.Add(Me.lblQ121, 0, 0)
        Me.tlpPnlQ121.Controls.Add(Me.Label81, 0, 1)
        Me.tlpPnlQ121.Controls.Add(Me.tlpQ121, 1, 2)
        Me.tlpPnlQ121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ121.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ121.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ121.Name = "tlpPnlQ121"
        Me.tlpPnlQ121.RowCount = 4
        Me.tlpPnlQ121.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpPnlQ121.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpPnlQ121.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPnlQ121.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPnlQ121.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ121.TabIndex = 17
        '
        'lblQ121
        '
        Me.lblQ121.AutoSize = True
        Me.tlpPnlQ121.SetColumnSpan(Me.lblQ121, 2)
        Me.lblQ121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ121.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ121.ForeColor = System.Drawing.Color.Blue
        Me.lblQ121.Location = New System.Drawing.Point(5, 5)
        Me.lblQ121.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ121.Name = "lblQ121"
        Me.lblQ121.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ121.Size = New System.Drawing.Size(753, 27)
        Me.lblQ121.TabIndex = 7
        Me.lblQ121.Text = "１２'．「歩く動作ができない」人のみ入力して下さい"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.tlpPnlQ121.SetColumnSpan(Me.Label81, 2)
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label81.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(5, 42)
        Me.Label81.Margin = New System.Windows.Forms.Padding(5)
        Me.Label81.Name = "Label81"
        Me.Label81.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label81.Size = New System.Drawing.Size(753, 27)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "車椅子の操作"
        '
        'tlpQ121
        '
        Me.tlpQ121.ColumnCount = 3
        Me.tlpQ121.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ121.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ121.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpQ121.Controls.Add(Me.optQ121_0, 0, 0)
        Me.tlpQ121.Controls.Add(Me.optQ121_2, 2, 0)
        Me.tlpQ121.Controls.Add(Me.optQ121_1, 1, 0)
        Me.tlpQ121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpQ121.Location = New System.Drawing.Point(41, 77)
        Me.tlpQ121.Name = "tlpQ121"
        Me.tlpQ121.RowCount = 1
        Me.tlpQ121.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpQ121.Size = New System.Drawing.Size(719, 43)
        Me.tlpQ121.TabIndex = 6
        '
        'optQ121_0
        '
        Me.optQ121_0.AutoSize = True
        Me.optQ121_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ121_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ121_0.Location = New System.Drawing.Point(3, 20)
        Me.optQ121_0.Name = "optQ121_0"
        Me.optQ121_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ121_0.TabIndex = 4
        Me.optQ121_0.Tag = "-"
        Me.optQ121_0.Text = "対象外"
        Me.optQ121_0.UseVisualStyleBackColor = True
        '
        'optQ121_2
        '
        Me.optQ121_2.AutoSize = True
        Me.optQ121_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ121_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ121_2.Location = New System.Drawing.Point(477, 20)
        Me.optQ121_2.Name = "optQ121_2"
        Me.optQ121_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ121_2.TabIndex = 6
        Me.optQ121_2.Tag = "0"
        Me.optQ121_2.Text = "できない(0)"
        Me.optQ121_2.UseVisualStyleBackColor = True
        '
        'optQ121_1
        '
        Me.optQ121_1.AutoSize = True
        Me.optQ121_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ121_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ121_1.Location = New System.Drawing.Point(240, 20)
        Me.optQ121_1.Name = "optQ121_1"
        Me.optQ121_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ121_1.TabIndex = 5
        Me.optQ121_1.Tag = "5"
        Me.optQ121_1.Text = "できる(5)"
        Me.optQ121_1.UseVisualStyleBackColor = True
        '
        'pnlQ130
        '
        Me.pnlQ130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlQ130.Controls.Add(Me.tlpPnlQ130)
        Me.pnlQ130.Location = New System.Drawing.Point(17, 3790)
        Me.pnlQ130.Name = "pnlQ130"
        Me.pnlQ130.Size = New System.Drawing.Size(765, 250)
        Me.pnlQ130.TabIndex = 30
        '
        'tlpPnlQ130
        '
        Me.tlpPnlQ130.ColumnCount = 2
        Me.tlpPnlQ130.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ130.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ130.Controls.Add(Me.tlpGuideQ130, 1, 2)
        Me.tlpPnlQ130.Controls.Add(Me.lblQ130, 0, 0)
        Me.tlpPnlQ130.Controls.Add(Me.tlpQ130, 1, 1)
        Me.tlpPnlQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ130.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ130.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ130.Name = "tlpPnlQ130"
        Me.tlpPnlQ130.RowCount = 3
        Me.tlpPnlQ130.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.5!))
        Me.tlpPnlQ130.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.5!))
        Me.tlpPnlQ130.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 64.0!))
        Me.tlpPnlQ130.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ130.TabIndex = 17
        '
        'tlpGuideQ130
        '
        Me.tlpGuideQ130.BackColor = System.Drawing.SystemColors.Window
        Me.tlpGuideQ130.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpGuideQ130.ColumnCount = 2
        Me.tlpGuideQ130.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.tlpGuideQ130.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.0!))
        Me.tlpGuideQ130.Controls.Add(Me.Label82, 1, 2)
        Me.tlpGuideQ130.Controls.Add(Me.Label83, 1, 1)
        Me.tlpGuideQ130.Controls.Add(Me.Label84, 0, 2)
        Me.tlpGuideQ130.Controls.Add(Me.Label85, 0, 0)
        Me.tlpGuideQ130.Controls.Add(Me.Label86, 0, 1)
        Me.tlpGuideQ130.Controls.Add(Me.Label87, 1, 0)
        Me.tlpGuideQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuideQ130.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlpGuideQ130.Location = New System.Drawing.Point(38, 88)
        Me.tlpGuideQ130.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpGuideQ130.Name = "tlpGuideQ130"
        Me.tlpGuideQ130.RowCount = 3
        Me.tlpGuideQ130.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ130.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpGuideQ130.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpGuideQ130.Size = New System.Drawing.Size(725, 160)
        Me.tlpGuideQ130.TabIndex = 1
        '
        'Label82
        '
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(127, 105)
        Me.Label82.Name = "Label82"
        Me.Label82.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label82.Size = New System.Drawing.Size(594, 54)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = "体を支え、足を持ち上げるくらいの手伝いがいる。または、全く自分では上り下りで" & _
            "きない。"
        '
        'Label83
        '
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label83.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(127, 53)
        Me.Label83.Name = "Label83"
        Me.Label83.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label83.Size = New System.Drawing.Size(594, 51)
        Me.Label83.TabIndex = 5
        Me.Label83.Text = "手や腰ひもを握ってもらうか、そばに付き添ってもらえば２階まで上り下りができる" & _
            "。"
        '
        'Label84
        '
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.Location = New System.Drawing.Point(4, 105)
        Me.Label84.Name = "Label84"
        Me.Label84.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label84.Size = New System.Drawing.Size(116, 54)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "できない"
        '
        'Label85
        '
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(4, 1)
        Me.Label85.Name = "Label85"
        Me.Label85.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label85.Size = New System.Drawing.Size(116, 51)
        Me.Label85.TabIndex = 1
        Me.Label85.Text = "できる"
        '
        'Label86
        '
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(4, 53)
        Me.Label86.Name = "Label86"
        Me.Label86.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label86.Size = New System.Drawing.Size(116, 51)
        Me.Label86.TabIndex = 2
        Me.Label86.Text = "少しできる"
        '
        'Label87
        '
        Me.Label87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label87.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(127, 1)
        Me.Label87.Name = "Label87"
        Me.Label87.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Label87.Size = New System.Drawing.Size(594, 51)
        Me.Label87.TabIndex = 4
        Me.Label87.Text = "２階まで上り下りができる。手すりを利用してもよい。"
        '
        'lblQ130
        '
        Me.lblQ130.AutoSize = True
        Me.tlpPnlQ130.SetColumnSpan(Me.lblQ130, 2)
        Me.lblQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ130.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ130.Location = New System.Drawing.Point(5, 5)
        Me.lblQ130.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ130.Name = "lblQ130"
        Me.lblQ130.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ130.Size = New System.Drawing.Size(753, 45)
        Me.lblQ130.TabIndex = 5
        Me.lblQ130.Text = "１３．階段の昇降動作"
        '
        'tlpQ130
        '
        Me.tlpQ130.ColumnCount = 3
        Me.tlpQ130.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ130.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.tlpQ130.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.tlpQ130.Controls.Add(Me.optQ130_0, 0, 0)
        Me.tlpQ130.Controls.Add(Me.optQ130_2, 2, 0)
        Me.tlpQ130.Controls.Add(Me.optQ130_1, 1, 0)
        Me.tlpQ130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpQ130.Location = New System.Drawing.Point(41, 58)
        Me.tlpQ130.Name = "tlpQ130"
        Me.tlpQ130.RowCount = 1
        Me.tlpQ130.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpQ130.Size = New System.Drawing.Size(719, 27)
        Me.tlpQ130.TabIndex = 6
        '
        'optQ130_0
        '
        Me.optQ130_0.AutoSize = True
        Me.optQ130_0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ130_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ130_0.Location = New System.Drawing.Point(3, 4)
        Me.optQ130_0.Name = "optQ130_0"
        Me.optQ130_0.Size = New System.Drawing.Size(231, 20)
        Me.optQ130_0.TabIndex = 4
        Me.optQ130_0.Tag = "10"
        Me.optQ130_0.Text = "できる(10)"
        Me.optQ130_0.UseVisualStyleBackColor = True
        '
        'optQ130_2
        '
        Me.optQ130_2.AutoSize = True
        Me.optQ130_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ130_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ130_2.Location = New System.Drawing.Point(477, 4)
        Me.optQ130_2.Name = "optQ130_2"
        Me.optQ130_2.Size = New System.Drawing.Size(239, 20)
        Me.optQ130_2.TabIndex = 6
        Me.optQ130_2.Tag = "0"
        Me.optQ130_2.Text = "できない(0)"
        Me.optQ130_2.UseVisualStyleBackColor = True
        '
        'optQ130_1
        '
        Me.optQ130_1.AutoSize = True
        Me.optQ130_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.optQ130_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ130_1.Location = New System.Drawing.Point(240, 4)
        Me.optQ130_1.Name = "optQ130_1"
        Me.optQ130_1.Size = New System.Drawing.Size(231, 20)
        Me.optQ130_1.TabIndex = 5
        Me.optQ130_1.Tag = "5"
        Me.optQ130_1.Text = "少しできる(5)"
        Me.optQ130_1.UseVisualStyleBackColor = True
        '
        'pnlKaiQ130
        '
        Me.pnlKaiQ130.Location = New System.Drawing.Point(0, 4050)
        Me.pnlKaiQ130.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ130.Name = "pnlKaiQ130"
        Me.pnlKaiQ130.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ130.TabIndex = 31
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
        'pnlKaiQ051
        '
        Me.pnlKaiQ051.Location = New System.Drawing.Point(0, 1620)
        Me.pnlKaiQ051.Name = "pnlKaiQ051"
        Me.pnlKaiQ051.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ051.TabIndex = 34
        '
        'pnlKaiQ060
        '
        Me.pnlKaiQ060.Location = New System.Drawing.Point(0, 1890)
        Me.pnlKaiQ060.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ060.Name = "pnlKaiQ060"
        Me.pnlKaiQ060.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ060.TabIndex = 35
        '
        'pnlKaiQ070
        '
        Me.pnlKaiQ070.Location = New System.Drawing.Point(0, 2160)
        Me.pnlKaiQ070.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ070.Name = "pnlKaiQ070"
        Me.pnlKaiQ070.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ070.TabIndex = 36
        '
        'pnlKaiQ080
        '
        Me.pnlKaiQ080.Location = New System.Drawing.Point(0, 2430)
        Me.pnlKaiQ080.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ080.Name = "pnlKaiQ080"
        Me.pnlKaiQ080.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ080.TabIndex = 37
        '
        'pnlKaiQ090
        '
        Me.pnlKaiQ090.Location = New System.Drawing.Point(0, 2700)
        Me.pnlKaiQ090.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ090.Name = "pnlKaiQ090"
        Me.pnlKaiQ090.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ090.TabIndex = 38
        '
        'pnlKaiQ100
        '
        Me.pnlKaiQ100.Location = New System.Drawing.Point(0, 2970)
        Me.pnlKaiQ100.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ100.Name = "pnlKaiQ100"
        Me.pnlKaiQ100.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ100.TabIndex = 39
        '
        'pnlKaiQ110
        '
        Me.pnlKaiQ110.Location = New System.Drawing.Point(0, 3240)
        Me.pnlKaiQ110.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ110.Name = "pnlKaiQ110"
        Me.pnlKaiQ110.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ110.TabIndex = 40
        '
        'pnlKaiQ120
        '
        Me.pnlKaiQ120.Location = New System.Drawing.Point(0, 3510)
        Me.pnlKaiQ120.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ120.Name = "pnlKaiQ120"
        Me.pnlKaiQ120.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ120.TabIndex = 41
        '
        'pnlKaiQ121
        '
        Me.pnlKaiQ121.Location = New System.Drawing.Point(0, 3780)
        Me.pnlKaiQ121.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ121.Name = "pnlKaiQ121"
        Me.pnlKaiQ121.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ121.TabIndex = 42
        '
        'pnlKaiQ000
        '
        Me.pnlKaiQ000.Location = New System.Drawing.Point(0, 0)
        Me.pnlKaiQ000.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlKaiQ000.Name = "pnlKaiQ000"
        Me.pnlKaiQ000.Size = New System.Drawing.Size(25, 0)
        Me.pnlKaiQ000.TabIndex = 34
        '
        'HyokaInputf011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.pnlKaiQ000)
        Me.Controls.Add(Me.pnlKaiQ121)
        Me.Controls.Add(Me.pnlKaiQ120)
        Me.Controls.Add(Me.pnlKaiQ110)
        Me.Controls.Add(Me.pnlKaiQ100)
        Me.Controls.Add(Me.pnlKaiQ090)
        Me.Controls.Add(Me.pnlKaiQ080)
        Me.Controls.Add(Me.pnlKaiQ070)
        Me.Controls.Add(Me.pnlKaiQ060)
        Me.Controls.Add(Me.pnlKaiQ051)
        Me.Controls.Add(Me.pnlKaiQ050)
        Me.Controls.Add(Me.pnlKaiQ030)
        Me.Controls.Add(Me.pnlKaiQ020)
        Me.Controls.Add(Me.pnlKaiQ010)
        Me.Controls.Add(Me.pnlKaiQ040)
        Me.Controls.Add(Me.pnlKaiQ130)
        Me.Controls.Add(Me.pnlQ130)
        Me.Controls.Add(Me.pnlQ121)
        Me.Controls.Add(Me.pnlQ120)
        Me.Controls.Add(Me.pnlQ110)
        Me.Controls.Add(Me.Question100Panel)
        Me.Controls.Add(Me.Question090Panel)
        Me.Controls.Add(Me.Question080Panel)
        Me.Controls.Add(Me.Question070Panel)
        Me.Controls.Add(Me.Question060Panel)
        Me.Controls.Add(Me.Q051Panel)
        Me.Controls.Add(Me.Q050Panel)
        Me.Controls.Add(Me.Q040Panel)
        Me.Controls.Add(Me.Q030Panel)
        Me.Controls.Add(Me.Q020Panel)
        Me.Controls.Add(Me.Q010Panel)
        Me.Name = "HyokaInputf011"
        Me.Size = New System.Drawing.Size(800, 4050)
        Me.Q010PanelLayout.ResumeLayout(False)
        Me.Q010PanelLayout.PerformLayout()
        Me.tlpGuideQ010.ResumeLayout(False)
        Me.Q010Layout.ResumeLayout(False)
        Me.Q010Layout.PerformLayout()
        Me.Q010Panel.ResumeLayout(False)
        Me.Q020Panel.ResumeLayout(False)
        Me.Q020PanelLayout.ResumeLayout(False)
        Me.Q020PanelLayout.PerformLayout()
        Me.tlpGuideQ020.ResumeLayout(False)
        Me.Question020Layout.ResumeLayout(False)
        Me.Question020Layout.PerformLayout()
        Me.Q030Panel.ResumeLayout(False)
        Me.Q030PanelLayout.ResumeLayout(False)
        Me.Q030PanelLayout.PerformLayout()
        Me.tlpGuideQ030.ResumeLayout(False)
        Me.Q030Layout.ResumeLayout(False)
        Me.Q030Layout.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.Q040Panel.ResumeLayout(False)
        Me.Q040PanelLayout.ResumeLayout(False)
        Me.Q040PanelLayout.PerformLayout()
        Me.tlpGuideQ040.ResumeLayout(False)
        Me.Q040Layout.ResumeLayout(False)
        Me.Q040Layout.PerformLayout()
        Me.Q050Panel.ResumeLayout(False)
        Me.Q050PanelLayout.ResumeLayout(False)
        Me.Q050PanelLayout.PerformLayout()
        Me.tlpGuideQ050.ResumeLayout(False)
        Me.Q050Layout.ResumeLayout(False)
        Me.Q050Layout.PerformLayout()
        Me.Q051Panel.ResumeLayout(False)
        Me.Q051PanelLayout.ResumeLayout(False)
        Me.Q051PanelLayout.PerformLayout()
        Me.Question051Layout.ResumeLayout(False)
        Me.Question051Layout.PerformLayout()
        Me.Question060Panel.ResumeLayout(False)
        Me.Question060PanelLayout.ResumeLayout(False)
        Me.Question060PanelLayout.PerformLayout()
        Me.tlpGuideQ060.ResumeLayout(False)
        Me.Question060Layout.ResumeLayout(False)
        Me.Question060Layout.PerformLayout()
        Me.Question070Panel.ResumeLayout(False)
        Me.Question070PanelLayout.ResumeLayout(False)
        Me.Question070PanelLayout.PerformLayout()
        Me.tlpGuideQ070.ResumeLayout(False)
        Me.Question070Layout.ResumeLayout(False)
        Me.Question070Layout.PerformLayout()
        Me.Question080Panel.ResumeLayout(False)
        Me.Question080PanelLayout.ResumeLayout(False)
        Me.Question080PanelLayout.PerformLayout()
        Me.tlpGuideQ080.ResumeLayout(False)
        Me.Question080Layout.ResumeLayout(False)
        Me.Question080Layout.PerformLayout()
        Me.Question090Panel.ResumeLayout(False)
        Me.Question090PanelLayout.ResumeLayout(False)
        Me.Question090PanelLayout.PerformLayout()
        Me.tlpGuideQ090.ResumeLayout(False)
        Me.Question090Layout.ResumeLayout(False)
        Me.Question090Layout.PerformLayout()
        Me.Question100Panel.ResumeLayout(False)
        Me.Question100PanelLayout.ResumeLayout(False)
        Me.Question100PanelLayout.PerformLayout()
        Me.tlpGuideQ100.ResumeLayout(False)
        Me.Question100Layout.ResumeLayout(False)
        Me.Question100Layout.PerformLayout()
        Me.pnlQ110.ResumeLayout(False)
        Me.tlpPnlQ110.ResumeLayout(False)
        Me.tlpPnlQ110.PerformLayout()
        Me.tlpGuideQ110.ResumeLayout(False)
        Me.tlpQ110.ResumeLayout(False)
        Me.tlpQ110.PerformLayout()
        Me.pnlQ120.ResumeLayout(False)
        Me.tlpPnlQ120.ResumeLayout(False)
        Me.tlpPnlQ120.PerformLayout()
        Me.tlpGuideQ120.ResumeLayout(False)
        Me.tlpQ120.ResumeLayout(False)
        Me.tlpQ120.PerformLayout()
        Me.pnlQ121.ResumeLayout(False)
        Me.tlpPnlQ121.ResumeLayout(False)
        Me.tlpPnlQ121.PerformLayout()
        Me.tlpQ121.ResumeLayout(False)
        Me.tlpQ121.PerformLayout()
        Me.pnlQ130.ResumeLayout(False)
        Me.tlpPnlQ130.ResumeLayout(False)
        Me.tlpPnlQ130.PerformLayout()
        Me.tlpGuideQ130.ResumeLayout(False)
        Me.tlpQ130.ResumeLayout(False)
        Me.tlpQ130.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
