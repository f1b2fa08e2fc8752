Partial Class HyokaInputf021
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Question010PanelTable = New System.Windows.Forms.TableLayoutPanel
        Me.Question010Label = New System.Windows.Forms.Label
        Me.Question010Table = New System.Windows.Forms.TableLayoutPanel
        Me.optQ010_2 = New System.Windows.Forms.RadioButton
        Me.optQ010_3 = New System.Windows.Forms.RadioButton
        Me.optQ010_0 = New System.Windows.Forms.RadioButton
        Me.optQ010_1 = New System.Windows.Forms.RadioButton
        Me.Question010Panel = New System.Windows.Forms.Panel
        Me.Question020Panel = New System.Windows.Forms.Panel
        Me.Question020PanelTable = New System.Windows.Forms.TableLayoutPanel
        Me.Question020Label = New System.Windows.Forms.Label
        Me.Question020Table = New System.Windows.Forms.TableLayoutPanel
        Me.optQ020_2 = New System.Windows.Forms.RadioButton
        Me.optQ020_3 = New System.Windows.Forms.RadioButton
        Me.optQ020_0 = New System.Windows.Forms.RadioButton
        Me.optQ020_1 = New System.Windows.Forms.RadioButton
        Me.Question030Panel = New System.Windows.Forms.Panel
        Me.Question030PanelTable = New System.Windows.Forms.TableLayoutPanel
        Me.Question030Label = New System.Windows.Forms.Label
        Me.Question030Table = New System.Windows.Forms.TableLayoutPanel
        Me.optQ030_2 = New System.Windows.Forms.RadioButton
        Me.optQ030_3 = New System.Windows.Forms.RadioButton
        Me.optQ030_0 = New System.Windows.Forms.RadioButton
        Me.optQ030_1 = New System.Windows.Forms.RadioButton
        Me.Question040Panel = New System.Windows.Forms.Panel
        Me.Question040PanelTable = New System.Windows.Forms.TableLayoutPanel
        Me.Question040Label = New System.Windows.Forms.Label
        Me.Question040Table = New System.Windows.Forms.TableLayoutPanel
        Me.optQ040_2 = New System.Windows.Forms.RadioButton
        Me.optQ040_3 = New System.Windows.Forms.RadioButton
        Me.optQ040_0 = New System.Windows.Forms.RadioButton
        Me.optQ040_1 = New System.Windows.Forms.RadioButton
        Me.Question050Panel = New System.Windows.Forms.Panel
        Me.tlpPnlQ050 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ050 = New System.Windows.Forms.Label
        Me.QuestionPanel050 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ050_2 = New System.Windows.Forms.RadioButton
        Me.optQ050_3 = New System.Windows.Forms.RadioButton
        Me.optQ050_0 = New System.Windows.Forms.RadioButton
        Me.optQ050_1 = New System.Windows.Forms.RadioButton
        Me.Question060Panel = New System.Windows.Forms.Panel
        Me.tlpPnlQ060 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ060 = New System.Windows.Forms.Label
        Me.QuestionPanel060 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ060_2 = New System.Windows.Forms.RadioButton
        Me.optQ060_3 = New System.Windows.Forms.RadioButton
        Me.optQ060_0 = New System.Windows.Forms.RadioButton
        Me.optQ060_1 = New System.Windows.Forms.RadioButton
        Me.Question070Panel = New System.Windows.Forms.Panel
        Me.tlpPnlQ070 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ070 = New System.Windows.Forms.Label
        Me.QuestionPanel070 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ070_2 = New System.Windows.Forms.RadioButton
        Me.optQ070_3 = New System.Windows.Forms.RadioButton
        Me.optQ070_0 = New System.Windows.Forms.RadioButton
        Me.optQ070_1 = New System.Windows.Forms.RadioButton
        Me.Question080Panel = New System.Windows.Forms.Panel
        Me.tlpPnlQ080 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ080 = New System.Windows.Forms.Label
        Me.QuestionPanel080 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ080_2 = New System.Windows.Forms.RadioButton
        Me.optQ080_3 = New System.Windows.Forms.RadioButton
        Me.optQ080_0 = New System.Windows.Forms.RadioButton
        Me.optQ080_1 = New System.Windows.Forms.RadioButton
        Me.Question090Panel = New System.Windows.Forms.Panel
        Me.tlpPnlQ090 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ090 = New System.Windows.Forms.Label
        Me.QuestionPanel090 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ090_2 = New System.Windows.Forms.RadioButton
        Me.optQ090_3 = New System.Windows.Forms.RadioButton
        Me.optQ090_0 = New System.Windows.Forms.RadioButton
        Me.optQ090_1 = New System.Windows.Forms.RadioButton
        Me.Question100Panel = New System.Windows.Forms.Panel
        Me.tlpPnlQ100 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ100 = New System.Windows.Forms.Label
        Me.QuestionPanel100 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ100_2 = New System.Windows.Forms.RadioButton
        Me.optQ100_3 = New System.Windows.Forms.RadioButton
        Me.optQ100_0 = New System.Windows.Forms.RadioButton
        Me.optQ100_1 = New System.Windows.Forms.RadioButton
        Me.Question110Panel = New System.Windows.Forms.Panel
        Me.tlpPnlQ110 = New System.Windows.Forms.TableLayoutPanel
        Me.lblQ110 = New System.Windows.Forms.Label
        Me.QuestionPanel110 = New System.Windows.Forms.TableLayoutPanel
        Me.optQ110_2 = New System.Windows.Forms.RadioButton
        Me.optQ110_3 = New System.Windows.Forms.RadioButton
        Me.optQ110_0 = New System.Windows.Forms.RadioButton
        Me.optQ110_1 = New System.Windows.Forms.RadioButton
        Me.Question120Panel = New System.Windows.Forms.Panel
        Me.Q120PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Q120Label = New System.Windows.Forms.Label
        Me.Q120Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ120_2 = New System.Windows.Forms.RadioButton
        Me.optQ120_3 = New System.Windows.Forms.RadioButton
        Me.optQ120_0 = New System.Windows.Forms.RadioButton
        Me.optQ120_1 = New System.Windows.Forms.RadioButton
        Me.Question130Panel = New System.Windows.Forms.Panel
        Me.Q130PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Q130Label = New System.Windows.Forms.Label
        Me.Q130Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ130_2 = New System.Windows.Forms.RadioButton
        Me.optQ130_3 = New System.Windows.Forms.RadioButton
        Me.optQ130_0 = New System.Windows.Forms.RadioButton
        Me.optQ130_1 = New System.Windows.Forms.RadioButton
        Me.Question140Panel = New System.Windows.Forms.Panel
        Me.Q140PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Q140Label = New System.Windows.Forms.Label
        Me.Q140Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ140_2 = New System.Windows.Forms.RadioButton
        Me.optQ140_3 = New System.Windows.Forms.RadioButton
        Me.optQ140_0 = New System.Windows.Forms.RadioButton
        Me.optQ140_1 = New System.Windows.Forms.RadioButton
        Me.Question150Panel = New System.Windows.Forms.Panel
        Me.Q150PanelLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Q150Label = New System.Windows.Forms.Label
        Me.Q150Layout = New System.Windows.Forms.TableLayoutPanel
        Me.optQ150_2 = New System.Windows.Forms.RadioButton
        Me.optQ150_3 = New System.Windows.Forms.RadioButton
        Me.optQ150_0 = New System.Windows.Forms.RadioButton
        Me.optQ150_1 = New System.Windows.Forms.RadioButton
        Me.KaiQuestion150Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion040Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion010Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion020Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion030Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion050Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion060Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion070Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion080Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion090Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion100Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion110Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion120Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion130Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion140Panel = New System.Windows.Forms.Panel
        Me.KaiQuestion000Panel = New System.Windows.Forms.Panel
        Me.Question010PanelTable.SuspendLayout()
        Me.Question010Table.SuspendLayout()
        Me.Question010Panel.SuspendLayout()
        Me.Question020Panel.SuspendLayout()
        Me.Question020PanelTable.SuspendLayout()
        Me.Question020Table.SuspendLayout()
        Me.Question030Panel.SuspendLayout()
        Me.Question030PanelTable.SuspendLayout()
        Me.Question030Table.SuspendLayout()
        Me.Question040Panel.SuspendLayout()
        Me.Question040PanelTable.SuspendLayout()
        Me.Question040Table.SuspendLayout()
        Me.Question050Panel.SuspendLayout()
        Me.tlpPnlQ050.SuspendLayout()
        Me.QuestionPanel050.SuspendLayout()
        Me.Question060Panel.SuspendLayout()
        Me.tlpPnlQ060.SuspendLayout()
        Me.QuestionPanel060.SuspendLayout()
        Me.Question070Panel.SuspendLayout()
        Me.tlpPnlQ070.SuspendLayout()
        Me.QuestionPanel070.SuspendLayout()
        Me.Question080Panel.SuspendLayout()
        Me.tlpPnlQ080.SuspendLayout()
        Me.QuestionPanel080.SuspendLayout()
        Me.Question090Panel.SuspendLayout()
        Me.tlpPnlQ090.SuspendLayout()
        Me.QuestionPanel090.SuspendLayout()
        Me.Question100Panel.SuspendLayout()
        Me.tlpPnlQ100.SuspendLayout()
        Me.QuestionPanel100.SuspendLayout()
        Me.Question110Panel.SuspendLayout()
        Me.tlpPnlQ110.SuspendLayout()
        Me.QuestionPanel110.SuspendLayout()
        Me.Question120Panel.SuspendLayout()
        Me.Q120PanelLayout.SuspendLayout()
        Me.Q120Layout.SuspendLayout()
        Me.Question130Panel.SuspendLayout()
        Me.Q130PanelLayout.SuspendLayout()
        Me.Q130Layout.SuspendLayout()
        Me.Question140Panel.SuspendLayout()
        Me.Q140PanelLayout.SuspendLayout()
        Me.Q140Layout.SuspendLayout()
        Me.Question150Panel.SuspendLayout()
        Me.Q150PanelLayout.SuspendLayout()
        Me.Q150Layout.SuspendLayout()
        Me.SuspendLayout()
        '
        'Question010PanelTable
        '
        Me.Question010PanelTable.ColumnCount = 2
        Me.Question010PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question010PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question010PanelTable.Controls.Add(Me.Question010Label, 0, 0)
        Me.Question010PanelTable.Controls.Add(Me.Question010Table, 1, 1)
        Me.Question010PanelTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question010PanelTable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question010PanelTable.Location = New System.Drawing.Point(0, 0)
        Me.Question010PanelTable.Name = "tlpPnlQ010"
        Me.Question010PanelTable.RowCount = 2
        Me.Question010PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question010PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question010PanelTable.Size = New System.Drawing.Size(763, 248)
        Me.Question010PanelTable.TabIndex = 17
        '
        'Question010Label
        '
        Me.Question010Label.AutoSize = True
        Me.Question010PanelTable.SetColumnSpan(Me.Question010Label, 2)
        Me.Question010Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question010Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question010Label.Location = New System.Drawing.Point(5, 5)
        Me.Question010Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question010Label.Name = "lblQ010"
        Me.Question010Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question010Label.Size = New System.Drawing.Size(753, 73)
        Me.Question010Label.TabIndex = 5
        Me.Question010Label.Text = "１．食事・用意" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　買い物はこれに含めない。"
        '
        'Question010Table
        '
        Me.Question010Table.ColumnCount = 2
        Me.Question010Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question010Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question010Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Question010Table.Controls.Add(Me.optQ010_2, 0, 1)
        Me.Question010Table.Controls.Add(Me.optQ010_3, 0, 1)
        Me.Question010Table.Controls.Add(Me.optQ010_0, 0, 0)
        Me.Question010Table.Controls.Add(Me.optQ010_1, 1, 0)
        Me.Question010Table.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question010Table.Location = New System.Drawing.Point(41, 86)
        Me.Question010Table.Name = "tlpQ010"
        Me.Question010Table.RowCount = 2
        Me.Question010Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question010Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question010Table.Size = New System.Drawing.Size(719, 159)
        Me.Question010Table.TabIndex = 6
        '
        'optQ010_2
        '
        Me.optQ010_2.AutoSize = True
        Me.optQ010_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ010_2.Name = "optQ010_2"
        Me.optQ010_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ010_2.TabIndex = 2
        Me.optQ010_2.Tag = "2"
        Me.optQ010_2.Text = "時々している。(週1～2回程度)(2)"
        Me.optQ010_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_2.UseVisualStyleBackColor = True
        '
        'optQ010_3
        '
        Me.optQ010_3.AutoSize = True
        Me.optQ010_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ010_3.Name = "optQ010_3"
        Me.optQ010_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ010_3.TabIndex = 3
        Me.optQ010_3.Tag = "3"
        Me.optQ010_3.Text = "週に3回以上している。(3)"
        Me.optQ010_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_3.UseVisualStyleBackColor = True
        '
        'optQ010_0
        '
        Me.optQ010_0.AutoSize = True
        Me.optQ010_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ010_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ010_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ010_0.Name = "optQ010_0"
        Me.optQ010_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ010_0.TabIndex = 0
        Me.optQ010_0.Tag = "0"
        Me.optQ010_0.Text = "していない。(0)"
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
        Me.optQ010_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ010_1.TabIndex = 1
        Me.optQ010_1.Tag = "1"
        Me.optQ010_1.Text = "まれにしている。(1)"
        Me.optQ010_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ010_1.UseVisualStyleBackColor = True
        '
        'Question010Panel
        '
        Me.Question010Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question010Panel.Controls.Add(Me.Question010PanelTable)
        Me.Question010Panel.Location = New System.Drawing.Point(17, 10)
        Me.Question010Panel.Name = "pnlQ010"
        Me.Question010Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question010Panel.TabIndex = 18
        '
        'Question020Panel
        '
        Me.Question020Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question020Panel.Controls.Add(Me.Question020PanelTable)
        Me.Question020Panel.Location = New System.Drawing.Point(17, 280)
        Me.Question020Panel.Name = "pnlQ020"
        Me.Question020Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question020Panel.TabIndex = 19
        '
        'Question020PanelTable
        '
        Me.Question020PanelTable.ColumnCount = 2
        Me.Question020PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question020PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question020PanelTable.Controls.Add(Me.Question020Label, 0, 0)
        Me.Question020PanelTable.Controls.Add(Me.Question020Table, 1, 1)
        Me.Question020PanelTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question020PanelTable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question020PanelTable.Location = New System.Drawing.Point(0, 0)
        Me.Question020PanelTable.Name = "tlpPnlQ020"
        Me.Question020PanelTable.RowCount = 2
        Me.Question020PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question020PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question020PanelTable.Size = New System.Drawing.Size(763, 248)
        Me.Question020PanelTable.TabIndex = 17
        '
        'Question020Label
        '
        Me.Question020Label.AutoSize = True
        Me.Question020PanelTable.SetColumnSpan(Me.Question020Label, 2)
        Me.Question020Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question020Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question020Label.Location = New System.Drawing.Point(5, 5)
        Me.Question020Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question020Label.Name = "lblQ020"
        Me.Question020Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question020Label.Size = New System.Drawing.Size(753, 73)
        Me.Question020Label.TabIndex = 5
        Me.Question020Label.Text = "２．食事・後片付け"
        '
        'Question020Table
        '
        Me.Question020Table.ColumnCount = 2
        Me.Question020Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question020Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question020Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Question020Table.Controls.Add(Me.optQ020_2, 0, 1)
        Me.Question020Table.Controls.Add(Me.optQ020_3, 0, 1)
        Me.Question020Table.Controls.Add(Me.optQ020_0, 0, 0)
        Me.Question020Table.Controls.Add(Me.optQ020_1, 1, 0)
        Me.Question020Table.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question020Table.Location = New System.Drawing.Point(41, 86)
        Me.Question020Table.Name = "tlpQ020"
        Me.Question020Table.RowCount = 2
        Me.Question020Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question020Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question020Table.Size = New System.Drawing.Size(719, 159)
        Me.Question020Table.TabIndex = 6
        Me.Question020Table.Tag = ""
        '
        'optQ020_2
        '
        Me.optQ020_2.AutoSize = True
        Me.optQ020_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ020_2.Name = "optQ020_2"
        Me.optQ020_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ020_2.TabIndex = 2
        Me.optQ020_2.Tag = "2"
        Me.optQ020_2.Text = "時々している。(週1～2回程度)(2)"
        Me.optQ020_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_2.UseVisualStyleBackColor = True
        '
        'optQ020_3
        '
        Me.optQ020_3.AutoSize = True
        Me.optQ020_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ020_3.Name = "optQ020_3"
        Me.optQ020_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ020_3.TabIndex = 3
        Me.optQ020_3.Tag = "3"
        Me.optQ020_3.Text = "週に3回以上している。(3)"
        Me.optQ020_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_3.UseVisualStyleBackColor = True
        '
        'optQ020_0
        '
        Me.optQ020_0.AutoSize = True
        Me.optQ020_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ020_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optQ020_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ020_0.Name = "optQ020_0"
        Me.optQ020_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ020_0.TabIndex = 0
        Me.optQ020_0.Tag = "0"
        Me.optQ020_0.Text = "していない。(0)"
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
        Me.optQ020_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ020_1.TabIndex = 1
        Me.optQ020_1.Tag = "1"
        Me.optQ020_1.Text = "まれにしている。(1)"
        Me.optQ020_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ020_1.UseVisualStyleBackColor = True
        '
        'Question030Panel
        '
        Me.Question030Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question030Panel.Controls.Add(Me.Question030PanelTable)
        Me.Question030Panel.Location = New System.Drawing.Point(17, 550)
        Me.Question030Panel.Name = "pnlQ030"
        Me.Question030Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question030Panel.TabIndex = 20
        '
        'Question030PanelTable
        '
        Me.Question030PanelTable.ColumnCount = 2
        Me.Question030PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question030PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question030PanelTable.Controls.Add(Me.Question030Label, 0, 0)
        Me.Question030PanelTable.Controls.Add(Me.Question030Table, 1, 1)
        Me.Question030PanelTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question030PanelTable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question030PanelTable.Location = New System.Drawing.Point(0, 0)
        Me.Question030PanelTable.Name = "tlpPnlQ030"
        Me.Question030PanelTable.RowCount = 2
        Me.Question030PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question030PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question030PanelTable.Size = New System.Drawing.Size(763, 248)
        Me.Question030PanelTable.TabIndex = 17
        '
        'Question030Label
        '
        Me.Question030Label.AutoSize = True
        Me.Question030PanelTable.SetColumnSpan(Me.Question030Label, 2)
        Me.Question030Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question030Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question030Label.Location = New System.Drawing.Point(5, 5)
        Me.Question030Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question030Label.Name = "lblQ030"
        Me.Question030Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question030Label.Size = New System.Drawing.Size(753, 73)
        Me.Question030Label.TabIndex = 5
        Me.Question030Label.Text = "３．洗濯"
        '
        'Question030Table
        '
        Me.Question030Table.ColumnCount = 2
        Me.Question030Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question030Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question030Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Question030Table.Controls.Add(Me.optQ030_2, 0, 1)
        Me.Question030Table.Controls.Add(Me.optQ030_3, 0, 1)
        Me.Question030Table.Controls.Add(Me.optQ030_0, 0, 0)
        Me.Question030Table.Controls.Add(Me.optQ030_1, 1, 0)
        Me.Question030Table.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question030Table.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question030Table.Location = New System.Drawing.Point(41, 86)
        Me.Question030Table.Name = "tlpQ030"
        Me.Question030Table.RowCount = 2
        Me.Question030Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question030Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question030Table.Size = New System.Drawing.Size(719, 159)
        Me.Question030Table.TabIndex = 6
        '
        'optQ030_2
        '
        Me.optQ030_2.AutoSize = True
        Me.optQ030_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ030_2.Name = "optQ030_2"
        Me.optQ030_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ030_2.TabIndex = 2
        Me.optQ030_2.Tag = "2"
        Me.optQ030_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ030_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_2.UseVisualStyleBackColor = True
        '
        'optQ030_3
        '
        Me.optQ030_3.AutoSize = True
        Me.optQ030_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ030_3.Name = "optQ030_3"
        Me.optQ030_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ030_3.TabIndex = 3
        Me.optQ030_3.Tag = "3"
        Me.optQ030_3.Text = "週に1回以上している。(3)"
        Me.optQ030_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_3.UseVisualStyleBackColor = True
        '
        'optQ030_0
        '
        Me.optQ030_0.AutoSize = True
        Me.optQ030_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ030_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ030_0.Name = "optQ030_0"
        Me.optQ030_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ030_0.TabIndex = 0
        Me.optQ030_0.Tag = "0"
        Me.optQ030_0.Text = "していない。(0)"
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
        Me.optQ030_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ030_1.TabIndex = 1
        Me.optQ030_1.Tag = "1"
        Me.optQ030_1.Text = "まれにしている。(1)"
        Me.optQ030_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ030_1.UseVisualStyleBackColor = True
        '
        'Question040Panel
        '
        Me.Question040Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question040Panel.Controls.Add(Me.Question040PanelTable)
        Me.Question040Panel.Location = New System.Drawing.Point(17, 820)
        Me.Question040Panel.Name = "pnlQ040"
        Me.Question040Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question040Panel.TabIndex = 21
        '
        'Question040PanelTable
        '
        Me.Question040PanelTable.ColumnCount = 2
        Me.Question040PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Question040PanelTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Question040PanelTable.Controls.Add(Me.Question040Label, 0, 0)
        Me.Question040PanelTable.Controls.Add(Me.Question040Table, 1, 1)
        Me.Question040PanelTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question040PanelTable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question040PanelTable.Location = New System.Drawing.Point(0, 0)
        Me.Question040PanelTable.Name = "tlpPnlQ040"
        Me.Question040PanelTable.RowCount = 2
        Me.Question040PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Question040PanelTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Question040PanelTable.Size = New System.Drawing.Size(763, 248)
        Me.Question040PanelTable.TabIndex = 18
        '
        'Question040Label
        '
        Me.Question040Label.AutoSize = True
        Me.Question040PanelTable.SetColumnSpan(Me.Question040Label, 2)
        Me.Question040Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question040Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question040Label.Location = New System.Drawing.Point(5, 5)
        Me.Question040Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Question040Label.Name = "lblQ040"
        Me.Question040Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Question040Label.Size = New System.Drawing.Size(753, 73)
        Me.Question040Label.TabIndex = 5
        Me.Question040Label.Text = "４．掃除・整頓" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　ほうきや掃除機を使った清掃、衣類や身の回りの整理・整頓など。"
        '
        'Question040Table
        '
        Me.Question040Table.ColumnCount = 2
        Me.Question040Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question040Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question040Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Question040Table.Controls.Add(Me.optQ040_2, 0, 1)
        Me.Question040Table.Controls.Add(Me.optQ040_3, 0, 1)
        Me.Question040Table.Controls.Add(Me.optQ040_0, 0, 0)
        Me.Question040Table.Controls.Add(Me.optQ040_1, 1, 0)
        Me.Question040Table.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Question040Table.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Question040Table.Location = New System.Drawing.Point(41, 86)
        Me.Question040Table.Name = "tlpQ040"
        Me.Question040Table.RowCount = 2
        Me.Question040Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question040Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Question040Table.Size = New System.Drawing.Size(719, 159)
        Me.Question040Table.TabIndex = 6
        '
        'optQ040_2
        '
        Me.optQ040_2.AutoSize = True
        Me.optQ040_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ040_2.Name = "optQ040_2"
        Me.optQ040_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ040_2.TabIndex = 2
        Me.optQ040_2.Tag = "2"
        Me.optQ040_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ040_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_2.UseVisualStyleBackColor = True
        '
        'optQ040_3
        '
        Me.optQ040_3.AutoSize = True
        Me.optQ040_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ040_3.Name = "optQ040_3"
        Me.optQ040_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ040_3.TabIndex = 3
        Me.optQ040_3.Tag = "3"
        Me.optQ040_3.Text = "週に1回以上している。(3)"
        Me.optQ040_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_3.UseVisualStyleBackColor = True
        '
        'optQ040_0
        '
        Me.optQ040_0.AutoSize = True
        Me.optQ040_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ040_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ040_0.Name = "optQ040_0"
        Me.optQ040_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ040_0.TabIndex = 0
        Me.optQ040_0.Tag = "0"
        Me.optQ040_0.Text = "していない。(0)"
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
        Me.optQ040_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ040_1.TabIndex = 1
        Me.optQ040_1.Tag = "1"
        Me.optQ040_1.Text = "まれにしている。(1)"
        Me.optQ040_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ040_1.UseVisualStyleBackColor = True
        '
        'Question050Panel
        '
        Me.Question050Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question050Panel.Controls.Add(Me.tlpPnlQ050)
        Me.Question050Panel.Location = New System.Drawing.Point(17, 1090)
        Me.Question050Panel.Name = "pnlQ050"
        Me.Question050Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question050Panel.TabIndex = 22
        '
        'tlpPnlQ050
        '
        Me.tlpPnlQ050.ColumnCount = 2
        Me.tlpPnlQ050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ050.Controls.Add(Me.lblQ050, 0, 0)
        Me.tlpPnlQ050.Controls.Add(Me.QuestionPanel050, 1, 1)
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
        Me.lblQ050.Text = "５．力仕事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　布団の上げ下ろし、雑巾で床をふく、家具の移動や荷物の運搬など。"
        '
        'QuestionPanel050
        '
        Me.QuestionPanel050.ColumnCount = 2
        Me.QuestionPanel050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel050.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.QuestionPanel050.Controls.Add(Me.optQ050_2, 0, 1)
        Me.QuestionPanel050.Controls.Add(Me.optQ050_3, 0, 1)
        Me.QuestionPanel050.Controls.Add(Me.optQ050_0, 0, 0)
        Me.QuestionPanel050.Controls.Add(Me.optQ050_1, 1, 0)
        Me.QuestionPanel050.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionPanel050.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionPanel050.Location = New System.Drawing.Point(41, 86)
        Me.QuestionPanel050.Name = "tlpQ050"
        Me.QuestionPanel050.RowCount = 2
        Me.QuestionPanel050.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel050.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel050.Size = New System.Drawing.Size(719, 159)
        Me.QuestionPanel050.TabIndex = 6
        '
        'optQ050_2
        '
        Me.optQ050_2.AutoSize = True
        Me.optQ050_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ050_2.Name = "optQ050_2"
        Me.optQ050_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ050_2.TabIndex = 2
        Me.optQ050_2.Tag = "2"
        Me.optQ050_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ050_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_2.UseVisualStyleBackColor = True
        '
        'optQ050_3
        '
        Me.optQ050_3.AutoSize = True
        Me.optQ050_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ050_3.Name = "optQ050_3"
        Me.optQ050_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ050_3.TabIndex = 3
        Me.optQ050_3.Tag = "3"
        Me.optQ050_3.Text = "週に1回以上している。(3)"
        Me.optQ050_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_3.UseVisualStyleBackColor = True
        '
        'optQ050_0
        '
        Me.optQ050_0.AutoSize = True
        Me.optQ050_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ050_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ050_0.Name = "optQ050_0"
        Me.optQ050_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ050_0.TabIndex = 0
        Me.optQ050_0.Tag = "0"
        Me.optQ050_0.Text = "していない。(0)"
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
        Me.optQ050_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ050_1.TabIndex = 1
        Me.optQ050_1.Tag = "1"
        Me.optQ050_1.Text = "まれにしている。(1)"
        Me.optQ050_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ050_1.UseVisualStyleBackColor = True
        '
        'Question060Panel
        '
        Me.Question060Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question060Panel.Controls.Add(Me.tlpPnlQ060)
        Me.Question060Panel.Location = New System.Drawing.Point(17, 1360)
        Me.Question060Panel.Name = "pnlQ060"
        Me.Question060Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question060Panel.TabIndex = 23
        '
        'tlpPnlQ060
        '
        Me.tlpPnlQ060.ColumnCount = 2
        Me.tlpPnlQ060.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ060.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ060.Controls.Add(Me.lblQ060, 0, 0)
        Me.tlpPnlQ060.Controls.Add(Me.QuestionPanel060, 1, 1)
        Me.tlpPnlQ060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ060.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ060.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ060.Name = "tlpPnlQ060"
        Me.tlpPnlQ060.RowCount = 2
        Me.tlpPnlQ060.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ060.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ060.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ060.TabIndex = 22
        '
        'lblQ060
        '
        Me.lblQ060.AutoSize = True
        Me.tlpPnlQ060.SetColumnSpan(Me.lblQ060, 2)
        Me.lblQ060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ060.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ060.Location = New System.Drawing.Point(5, 5)
        Me.lblQ060.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ060.Name = "lblQ060"
        Me.lblQ060.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ060.Size = New System.Drawing.Size(753, 73)
        Me.lblQ060.TabIndex = 5
        Me.lblQ060.Text = "６．買い物" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　自分で選んだり購入したりすること。"
        '
        'QuestionPanel060
        '
        Me.QuestionPanel060.ColumnCount = 2
        Me.QuestionPanel060.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel060.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel060.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.QuestionPanel060.Controls.Add(Me.optQ060_2, 0, 1)
        Me.QuestionPanel060.Controls.Add(Me.optQ060_3, 0, 1)
        Me.QuestionPanel060.Controls.Add(Me.optQ060_0, 0, 0)
        Me.QuestionPanel060.Controls.Add(Me.optQ060_1, 1, 0)
        Me.QuestionPanel060.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionPanel060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionPanel060.Location = New System.Drawing.Point(41, 86)
        Me.QuestionPanel060.Name = "tlpQ060"
        Me.QuestionPanel060.RowCount = 2
        Me.QuestionPanel060.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel060.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel060.Size = New System.Drawing.Size(719, 159)
        Me.QuestionPanel060.TabIndex = 6
        '
        'optQ060_2
        '
        Me.optQ060_2.AutoSize = True
        Me.optQ060_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ060_2.Name = "optQ060_2"
        Me.optQ060_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ060_2.TabIndex = 2
        Me.optQ060_2.Tag = "2"
        Me.optQ060_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ060_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_2.UseVisualStyleBackColor = True
        '
        'optQ060_3
        '
        Me.optQ060_3.AutoSize = True
        Me.optQ060_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ060_3.Name = "optQ060_3"
        Me.optQ060_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ060_3.TabIndex = 3
        Me.optQ060_3.Tag = "3"
        Me.optQ060_3.Text = "週に1回以上している。(3)"
        Me.optQ060_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_3.UseVisualStyleBackColor = True
        '
        'optQ060_0
        '
        Me.optQ060_0.AutoSize = True
        Me.optQ060_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ060_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ060_0.Name = "optQ060_0"
        Me.optQ060_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ060_0.TabIndex = 0
        Me.optQ060_0.Tag = "0"
        Me.optQ060_0.Text = "していない。(0)"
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
        Me.optQ060_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ060_1.TabIndex = 1
        Me.optQ060_1.Tag = "1"
        Me.optQ060_1.Text = "まれにしている。(1)"
        Me.optQ060_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ060_1.UseVisualStyleBackColor = True
        '
        'Question070Panel
        '
        Me.Question070Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question070Panel.Controls.Add(Me.tlpPnlQ070)
        Me.Question070Panel.Location = New System.Drawing.Point(17, 1630)
        Me.Question070Panel.Name = "pnlQ070"
        Me.Question070Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question070Panel.TabIndex = 23
        '
        'tlpPnlQ070
        '
        Me.tlpPnlQ070.ColumnCount = 2
        Me.tlpPnlQ070.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ070.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ070.Controls.Add(Me.lblQ070, 0, 0)
        Me.tlpPnlQ070.Controls.Add(Me.QuestionPanel070, 1, 1)
        Me.tlpPnlQ070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ070.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ070.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ070.Name = "tlpPnlQ070"
        Me.tlpPnlQ070.RowCount = 2
        Me.tlpPnlQ070.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ070.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ070.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ070.TabIndex = 23
        '
        'lblQ070
        '
        Me.lblQ070.AutoSize = True
        Me.tlpPnlQ070.SetColumnSpan(Me.lblQ070, 2)
        Me.lblQ070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ070.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ070.Location = New System.Drawing.Point(5, 5)
        Me.lblQ070.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ070.Name = "lblQ070"
        Me.lblQ070.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ070.Size = New System.Drawing.Size(753, 73)
        Me.lblQ070.TabIndex = 5
        Me.lblQ070.Text = "７．外出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　映画、観劇、食事、酒飲み、会合などに出かけること。"
        '
        'QuestionPanel070
        '
        Me.QuestionPanel070.ColumnCount = 2
        Me.QuestionPanel070.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel070.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel070.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.QuestionPanel070.Controls.Add(Me.optQ070_2, 0, 1)
        Me.QuestionPanel070.Controls.Add(Me.optQ070_3, 0, 1)
        Me.QuestionPanel070.Controls.Add(Me.optQ070_0, 0, 0)
        Me.QuestionPanel070.Controls.Add(Me.optQ070_1, 1, 0)
        Me.QuestionPanel070.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionPanel070.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionPanel070.Location = New System.Drawing.Point(41, 86)
        Me.QuestionPanel070.Name = "tlpQ070"
        Me.QuestionPanel070.RowCount = 2
        Me.QuestionPanel070.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel070.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel070.Size = New System.Drawing.Size(719, 159)
        Me.QuestionPanel070.TabIndex = 6
        '
        'optQ070_2
        '
        Me.optQ070_2.AutoSize = True
        Me.optQ070_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ070_2.Name = "optQ070_2"
        Me.optQ070_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ070_2.TabIndex = 2
        Me.optQ070_2.Tag = "2"
        Me.optQ070_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ070_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_2.UseVisualStyleBackColor = True
        '
        'optQ070_3
        '
        Me.optQ070_3.AutoSize = True
        Me.optQ070_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ070_3.Name = "optQ070_3"
        Me.optQ070_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ070_3.TabIndex = 3
        Me.optQ070_3.Tag = "3"
        Me.optQ070_3.Text = "週に1回以上している。(3)"
        Me.optQ070_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_3.UseVisualStyleBackColor = True
        '
        'optQ070_0
        '
        Me.optQ070_0.AutoSize = True
        Me.optQ070_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ070_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ070_0.Name = "optQ070_0"
        Me.optQ070_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ070_0.TabIndex = 0
        Me.optQ070_0.Tag = "0"
        Me.optQ070_0.Text = "していない。(0)"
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
        Me.optQ070_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ070_1.TabIndex = 1
        Me.optQ070_1.Tag = "1"
        Me.optQ070_1.Text = "まれにしている。(1)"
        Me.optQ070_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ070_1.UseVisualStyleBackColor = True
        '
        'Question080Panel
        '
        Me.Question080Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question080Panel.Controls.Add(Me.tlpPnlQ080)
        Me.Question080Panel.Location = New System.Drawing.Point(17, 1900)
        Me.Question080Panel.Name = "pnlQ080"
        Me.Question080Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question080Panel.TabIndex = 24
        '
        'tlpPnlQ080
        '
        Me.tlpPnlQ080.ColumnCount = 2
        Me.tlpPnlQ080.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ080.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ080.Controls.Add(Me.lblQ080, 0, 0)
        Me.tlpPnlQ080.Controls.Add(Me.QuestionPanel080, 1, 1)
        Me.tlpPnlQ080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ080.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ080.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ080.Name = "tlpPnlQ080"
        Me.tlpPnlQ080.RowCount = 2
        Me.tlpPnlQ080.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ080.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ080.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ080.TabIndex = 24
        '
        'lblQ080
        '
        Me.lblQ080.AutoSize = True
        Me.tlpPnlQ080.SetColumnSpan(Me.lblQ080, 2)
        Me.lblQ080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ080.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ080.Location = New System.Drawing.Point(5, 5)
        Me.lblQ080.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ080.Name = "lblQ080"
        Me.lblQ080.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ080.Size = New System.Drawing.Size(753, 73)
        Me.lblQ080.TabIndex = 5
        Me.lblQ080.Text = "８．屋外歩行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　散歩、買い物、外出などのために、少なくとも15分以上歩くこと。"
        '
        'QuestionPanel080
        '
        Me.QuestionPanel080.ColumnCount = 2
        Me.QuestionPanel080.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel080.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel080.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.QuestionPanel080.Controls.Add(Me.optQ080_2, 0, 1)
        Me.QuestionPanel080.Controls.Add(Me.optQ080_3, 0, 1)
        Me.QuestionPanel080.Controls.Add(Me.optQ080_0, 0, 0)
        Me.QuestionPanel080.Controls.Add(Me.optQ080_1, 1, 0)
        Me.QuestionPanel080.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionPanel080.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionPanel080.Location = New System.Drawing.Point(41, 86)
        Me.QuestionPanel080.Name = "tlpQ080"
        Me.QuestionPanel080.RowCount = 2
        Me.QuestionPanel080.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel080.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel080.Size = New System.Drawing.Size(719, 159)
        Me.QuestionPanel080.TabIndex = 6
        '
        'optQ080_2
        '
        Me.optQ080_2.AutoSize = True
        Me.optQ080_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ080_2.Name = "optQ080_2"
        Me.optQ080_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ080_2.TabIndex = 2
        Me.optQ080_2.Tag = "2"
        Me.optQ080_2.Text = "時々している(週に1回未満)。(2)"
        Me.optQ080_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_2.UseVisualStyleBackColor = True
        '
        'optQ080_3
        '
        Me.optQ080_3.AutoSize = True
        Me.optQ080_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ080_3.Name = "optQ080_3"
        Me.optQ080_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ080_3.TabIndex = 3
        Me.optQ080_3.Tag = "3"
        Me.optQ080_3.Text = "週に1回以上している。(3)"
        Me.optQ080_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_3.UseVisualStyleBackColor = True
        '
        'optQ080_0
        '
        Me.optQ080_0.AutoSize = True
        Me.optQ080_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ080_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ080_0.Name = "optQ080_0"
        Me.optQ080_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ080_0.TabIndex = 0
        Me.optQ080_0.Tag = "0"
        Me.optQ080_0.Text = "していない。(0)"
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
        Me.optQ080_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ080_1.TabIndex = 1
        Me.optQ080_1.Tag = "1"
        Me.optQ080_1.Text = "まれにしている。(1)"
        Me.optQ080_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ080_1.UseVisualStyleBackColor = True
        '
        'Question090Panel
        '
        Me.Question090Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question090Panel.Controls.Add(Me.tlpPnlQ090)
        Me.Question090Panel.Location = New System.Drawing.Point(17, 2170)
        Me.Question090Panel.Name = "pnlQ090"
        Me.Question090Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question090Panel.TabIndex = 25
        '
        'tlpPnlQ090
        '
        Me.tlpPnlQ090.ColumnCount = 2
        Me.tlpPnlQ090.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ090.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ090.Controls.Add(Me.lblQ090, 0, 0)
        Me.tlpPnlQ090.Controls.Add(Me.QuestionPanel090, 1, 1)
        Me.tlpPnlQ090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ090.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ090.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ090.Name = "tlpPnlQ090"
        Me.tlpPnlQ090.RowCount = 2
        Me.tlpPnlQ090.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ090.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ090.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ090.TabIndex = 25
        '
        'lblQ090
        '
        Me.lblQ090.AutoSize = True
        Me.tlpPnlQ090.SetColumnSpan(Me.lblQ090, 2)
        Me.lblQ090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ090.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ090.Location = New System.Drawing.Point(5, 5)
        Me.lblQ090.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ090.Name = "lblQ090"
        Me.lblQ090.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ090.Size = New System.Drawing.Size(753, 73)
        Me.lblQ090.TabIndex = 5
        Me.lblQ090.Text = "９．趣味" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　園芸、編物、スポーツなどを自分で行う。テレビでスポーツを見るだけでは" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　趣味に含めない。"
        '
        'QuestionPanel090
        '
        Me.QuestionPanel090.ColumnCount = 2
        Me.QuestionPanel090.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel090.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel090.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.QuestionPanel090.Controls.Add(Me.optQ090_2, 0, 1)
        Me.QuestionPanel090.Controls.Add(Me.optQ090_3, 0, 1)
        Me.QuestionPanel090.Controls.Add(Me.optQ090_0, 0, 0)
        Me.QuestionPanel090.Controls.Add(Me.optQ090_1, 1, 0)
        Me.QuestionPanel090.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionPanel090.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionPanel090.Location = New System.Drawing.Point(41, 86)
        Me.QuestionPanel090.Name = "tlpQ090"
        Me.QuestionPanel090.RowCount = 2
        Me.QuestionPanel090.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel090.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel090.Size = New System.Drawing.Size(719, 159)
        Me.QuestionPanel090.TabIndex = 6
        '
        'optQ090_2
        '
        Me.optQ090_2.AutoSize = True
        Me.optQ090_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ090_2.Name = "optQ090_2"
        Me.optQ090_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ090_2.TabIndex = 2
        Me.optQ090_2.Tag = "2"
        Me.optQ090_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ090_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_2.UseVisualStyleBackColor = True
        '
        'optQ090_3
        '
        Me.optQ090_3.AutoSize = True
        Me.optQ090_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ090_3.Name = "optQ090_3"
        Me.optQ090_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ090_3.TabIndex = 3
        Me.optQ090_3.Tag = "3"
        Me.optQ090_3.Text = "週に1回以上している。(3)"
        Me.optQ090_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_3.UseVisualStyleBackColor = True
        '
        'optQ090_0
        '
        Me.optQ090_0.AutoSize = True
        Me.optQ090_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ090_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ090_0.Name = "optQ090_0"
        Me.optQ090_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ090_0.TabIndex = 0
        Me.optQ090_0.Tag = "0"
        Me.optQ090_0.Text = "していない。(0)"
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
        Me.optQ090_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ090_1.TabIndex = 1
        Me.optQ090_1.Tag = "1"
        Me.optQ090_1.Text = "まれにしている。(1)"
        Me.optQ090_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ090_1.UseVisualStyleBackColor = True
        '
        'Question100Panel
        '
        Me.Question100Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question100Panel.Controls.Add(Me.tlpPnlQ100)
        Me.Question100Panel.Location = New System.Drawing.Point(17, 2440)
        Me.Question100Panel.Name = "pnlQ100"
        Me.Question100Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question100Panel.TabIndex = 26
        '
        'tlpPnlQ100
        '
        Me.tlpPnlQ100.ColumnCount = 2
        Me.tlpPnlQ100.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ100.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ100.Controls.Add(Me.lblQ100, 0, 0)
        Me.tlpPnlQ100.Controls.Add(Me.QuestionPanel100, 1, 1)
        Me.tlpPnlQ100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ100.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ100.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ100.Name = "tlpPnlQ100"
        Me.tlpPnlQ100.RowCount = 2
        Me.tlpPnlQ100.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ100.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ100.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ100.TabIndex = 26
        '
        'lblQ100
        '
        Me.lblQ100.AutoSize = True
        Me.tlpPnlQ100.SetColumnSpan(Me.lblQ100, 2)
        Me.lblQ100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblQ100.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblQ100.Location = New System.Drawing.Point(5, 5)
        Me.lblQ100.Margin = New System.Windows.Forms.Padding(5)
        Me.lblQ100.Name = "lblQ100"
        Me.lblQ100.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.lblQ100.Size = New System.Drawing.Size(753, 73)
        Me.lblQ100.TabIndex = 5
        Me.lblQ100.Text = "10．交通手段" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　自転車、車、ﾊﾞｽ、電車、飛行機などを利用すること。"
        '
        'QuestionPanel100
        '
        Me.QuestionPanel100.ColumnCount = 2
        Me.QuestionPanel100.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel100.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel100.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.QuestionPanel100.Controls.Add(Me.optQ100_2, 0, 1)
        Me.QuestionPanel100.Controls.Add(Me.optQ100_3, 0, 1)
        Me.QuestionPanel100.Controls.Add(Me.optQ100_0, 0, 0)
        Me.QuestionPanel100.Controls.Add(Me.optQ100_1, 1, 0)
        Me.QuestionPanel100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionPanel100.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionPanel100.Location = New System.Drawing.Point(41, 86)
        Me.QuestionPanel100.Name = "tlpQ100"
        Me.QuestionPanel100.RowCount = 2
        Me.QuestionPanel100.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel100.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel100.Size = New System.Drawing.Size(719, 159)
        Me.QuestionPanel100.TabIndex = 6
        '
        'optQ100_2
        '
        Me.optQ100_2.AutoSize = True
        Me.optQ100_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ100_2.Name = "optQ100_2"
        Me.optQ100_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ100_2.TabIndex = 2
        Me.optQ100_2.Tag = "2"
        Me.optQ100_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ100_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_2.UseVisualStyleBackColor = True
        '
        'optQ100_3
        '
        Me.optQ100_3.AutoSize = True
        Me.optQ100_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ100_3.Name = "optQ100_3"
        Me.optQ100_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ100_3.TabIndex = 3
        Me.optQ100_3.Tag = "3"
        Me.optQ100_3.Text = "週に1回以上している。(3)"
        Me.optQ100_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_3.UseVisualStyleBackColor = True
        '
        'optQ100_0
        '
        Me.optQ100_0.AutoSize = True
        Me.optQ100_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ100_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ100_0.Name = "optQ100_0"
        Me.optQ100_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ100_0.TabIndex = 0
        Me.optQ100_0.Tag = "0"
        Me.optQ100_0.Text = "していない。(0)"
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
        Me.optQ100_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ100_1.TabIndex = 1
        Me.optQ100_1.Tag = "1"
        Me.optQ100_1.Text = "まれにしている。(1)"
        Me.optQ100_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ100_1.UseVisualStyleBackColor = True
        '
        'Question110Panel
        '
        Me.Question110Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question110Panel.Controls.Add(Me.tlpPnlQ110)
        Me.Question110Panel.Location = New System.Drawing.Point(17, 2710)
        Me.Question110Panel.Name = "pnlQ110"
        Me.Question110Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question110Panel.TabIndex = 27
        '
        'tlpPnlQ110
        '
        Me.tlpPnlQ110.ColumnCount = 2
        Me.tlpPnlQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpPnlQ110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.tlpPnlQ110.Controls.Add(Me.lblQ110, 0, 0)
        Me.tlpPnlQ110.Controls.Add(Me.QuestionPanel110, 1, 1)
        Me.tlpPnlQ110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPnlQ110.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tlpPnlQ110.Location = New System.Drawing.Point(0, 0)
        Me.tlpPnlQ110.Name = "tlpPnlQ110"
        Me.tlpPnlQ110.RowCount = 2
        Me.tlpPnlQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.tlpPnlQ110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.tlpPnlQ110.Size = New System.Drawing.Size(763, 248)
        Me.tlpPnlQ110.TabIndex = 27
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
        Me.lblQ110.Size = New System.Drawing.Size(753, 73)
        Me.lblQ110.TabIndex = 5
        Me.lblQ110.Text = "11．旅行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　車、バス、電車、飛行機などに乗って楽しみのために旅行すること。"
        '
        'QuestionPanel110
        '
        Me.QuestionPanel110.ColumnCount = 2
        Me.QuestionPanel110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel110.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.QuestionPanel110.Controls.Add(Me.optQ110_2, 0, 1)
        Me.QuestionPanel110.Controls.Add(Me.optQ110_3, 0, 1)
        Me.QuestionPanel110.Controls.Add(Me.optQ110_0, 0, 0)
        Me.QuestionPanel110.Controls.Add(Me.optQ110_1, 1, 0)
        Me.QuestionPanel110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuestionPanel110.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.QuestionPanel110.Location = New System.Drawing.Point(41, 86)
        Me.QuestionPanel110.Name = "tlpQ110"
        Me.QuestionPanel110.RowCount = 2
        Me.QuestionPanel110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel110.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.QuestionPanel110.Size = New System.Drawing.Size(719, 159)
        Me.QuestionPanel110.TabIndex = 6
        '
        'optQ110_2
        '
        Me.optQ110_2.AutoSize = True
        Me.optQ110_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ110_2.Name = "optQ110_2"
        Me.optQ110_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ110_2.TabIndex = 2
        Me.optQ110_2.Tag = "2"
        Me.optQ110_2.Text = "時々している。(週に1回未満)(2)"
        Me.optQ110_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_2.UseVisualStyleBackColor = True
        '
        'optQ110_3
        '
        Me.optQ110_3.AutoSize = True
        Me.optQ110_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ110_3.Name = "optQ110_3"
        Me.optQ110_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ110_3.TabIndex = 3
        Me.optQ110_3.Tag = "3"
        Me.optQ110_3.Text = "週に1回以上している。(3)"
        Me.optQ110_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_3.UseVisualStyleBackColor = True
        '
        'optQ110_0
        '
        Me.optQ110_0.AutoSize = True
        Me.optQ110_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ110_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ110_0.Name = "optQ110_0"
        Me.optQ110_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ110_0.TabIndex = 0
        Me.optQ110_0.Tag = "0"
        Me.optQ110_0.Text = "していない。(0)"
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
        Me.optQ110_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ110_1.TabIndex = 1
        Me.optQ110_1.Tag = "1"
        Me.optQ110_1.Text = "まれにしている。(1)"
        Me.optQ110_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ110_1.UseVisualStyleBackColor = True
        '
        'Question120Panel
        '
        Me.Question120Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question120Panel.Controls.Add(Me.Q120PanelLayout)
        Me.Question120Panel.Location = New System.Drawing.Point(17, 2980)
        Me.Question120Panel.Name = "pnlQ120"
        Me.Question120Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question120Panel.TabIndex = 28
        '
        'Q120PanelLayout
        '
        Me.Q120PanelLayout.ColumnCount = 2
        Me.Q120PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q120PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q120PanelLayout.Controls.Add(Me.Q120Label, 0, 0)
        Me.Q120PanelLayout.Controls.Add(Me.Q120Layout, 1, 1)
        Me.Q120PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q120PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q120PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q120PanelLayout.Name = "tlpPnlQ120"
        Me.Q120PanelLayout.RowCount = 2
        Me.Q120PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Q120PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Q120PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q120PanelLayout.TabIndex = 28
        '
        'Q120Label
        '
        Me.Q120Label.AutoSize = True
        Me.Q120PanelLayout.SetColumnSpan(Me.Q120Label, 2)
        Me.Q120Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q120Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q120Label.Location = New System.Drawing.Point(5, 5)
        Me.Q120Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Q120Label.Name = "lblQ120"
        Me.Q120Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q120Label.Size = New System.Drawing.Size(753, 73)
        Me.Q120Label.TabIndex = 5
        Me.Q120Label.Text = "12．庭仕事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　草抜き、芝刈り、水撒き、庭掃除など。"
        '
        'Q120Layout
        '
        Me.Q120Layout.ColumnCount = 2
        Me.Q120Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q120Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q120Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Q120Layout.Controls.Add(Me.optQ120_2, 0, 1)
        Me.Q120Layout.Controls.Add(Me.optQ120_3, 0, 1)
        Me.Q120Layout.Controls.Add(Me.optQ120_0, 0, 0)
        Me.Q120Layout.Controls.Add(Me.optQ120_1, 1, 0)
        Me.Q120Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q120Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q120Layout.Location = New System.Drawing.Point(41, 86)
        Me.Q120Layout.Name = "tlpQ120"
        Me.Q120Layout.RowCount = 2
        Me.Q120Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q120Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q120Layout.Size = New System.Drawing.Size(719, 159)
        Me.Q120Layout.TabIndex = 6
        '
        'optQ120_2
        '
        Me.optQ120_2.AutoSize = True
        Me.optQ120_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ120_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ120_2.Name = "optQ120_2"
        Me.optQ120_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ120_2.TabIndex = 2
        Me.optQ120_2.Tag = "2"
        Me.optQ120_2.Text = "庭仕事を定期的にしている。(2)"
        Me.optQ120_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_2.UseVisualStyleBackColor = True
        '
        'optQ120_3
        '
        Me.optQ120_3.AutoSize = True
        Me.optQ120_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ120_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ120_3.Name = "optQ120_3"
        Me.optQ120_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ120_3.TabIndex = 3
        Me.optQ120_3.Tag = "3"
        Me.optQ120_3.Text = "仕事を定期的にしている。必要があれば掘り起こし、植えかえなどの作業もしている。(3" & _
            ")"
        Me.optQ120_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_3.UseVisualStyleBackColor = True
        '
        'optQ120_0
        '
        Me.optQ120_0.AutoSize = True
        Me.optQ120_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ120_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ120_0.Name = "optQ120_0"
        Me.optQ120_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ120_0.TabIndex = 0
        Me.optQ120_0.Tag = "0"
        Me.optQ120_0.Text = "していない。(0)"
        Me.optQ120_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_0.UseVisualStyleBackColor = True
        '
        'optQ120_1
        '
        Me.optQ120_1.AutoSize = True
        Me.optQ120_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ120_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ120_1.Name = "optQ120_1"
        Me.optQ120_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ120_1.TabIndex = 1
        Me.optQ120_1.Tag = "1"
        Me.optQ120_1.Text = "庭仕事を時々している。(1)"
        Me.optQ120_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ120_1.UseVisualStyleBackColor = True
        '
        'Question130Panel
        '
        Me.Question130Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question130Panel.Controls.Add(Me.Q130PanelLayout)
        Me.Question130Panel.Location = New System.Drawing.Point(17, 3250)
        Me.Question130Panel.Name = "pnlQ130"
        Me.Question130Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question130Panel.TabIndex = 29
        '
        'Q130PanelLayout
        '
        Me.Q130PanelLayout.ColumnCount = 2
        Me.Q130PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q130PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q130PanelLayout.Controls.Add(Me.Q130Label, 0, 0)
        Me.Q130PanelLayout.Controls.Add(Me.Q130Layout, 1, 1)
        Me.Q130PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q130PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q130PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q130PanelLayout.Name = "tlpPnlQ130"
        Me.Q130PanelLayout.RowCount = 2
        Me.Q130PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Q130PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Q130PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q130PanelLayout.TabIndex = 29
        '
        'Q130Label
        '
        Me.Q130Label.AutoSize = True
        Me.Q130PanelLayout.SetColumnSpan(Me.Q130Label, 2)
        Me.Q130Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q130Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q130Label.Location = New System.Drawing.Point(5, 5)
        Me.Q130Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Q130Label.Name = "lblQ130"
        Me.Q130Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q130Label.Size = New System.Drawing.Size(753, 73)
        Me.Q130Label.TabIndex = 5
        Me.Q130Label.Text = "13．家・車の手入れ"
        '
        'Q130Layout
        '
        Me.Q130Layout.ColumnCount = 2
        Me.Q130Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q130Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q130Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Q130Layout.Controls.Add(Me.optQ130_2, 0, 1)
        Me.Q130Layout.Controls.Add(Me.optQ130_3, 0, 1)
        Me.Q130Layout.Controls.Add(Me.optQ130_0, 0, 0)
        Me.Q130Layout.Controls.Add(Me.optQ130_1, 1, 0)
        Me.Q130Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q130Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q130Layout.Location = New System.Drawing.Point(41, 86)
        Me.Q130Layout.Name = "tlpQ130"
        Me.Q130Layout.RowCount = 2
        Me.Q130Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q130Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q130Layout.Size = New System.Drawing.Size(719, 159)
        Me.Q130Layout.TabIndex = 6
        '
        'optQ130_2
        '
        Me.optQ130_2.AutoSize = True
        Me.optQ130_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ130_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ130_2.Name = "optQ130_2"
        Me.optQ130_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ130_2.TabIndex = 2
        Me.optQ130_2.Tag = "2"
        Me.optQ130_2.Text = "電球その他部品の取り替え、ネジ止めなどのほかに、ペンキ塗り、室内の模様替え、車の点検、洗車などもしている。(2)"
        Me.optQ130_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_2.UseVisualStyleBackColor = True
        '
        'optQ130_3
        '
        Me.optQ130_3.AutoSize = True
        Me.optQ130_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ130_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ130_3.Name = "optQ130_3"
        Me.optQ130_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ130_3.TabIndex = 3
        Me.optQ130_3.Tag = "3"
        Me.optQ130_3.Text = "左記のほかに、家の修理や車の整備もしている。(3)"
        Me.optQ130_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_3.UseVisualStyleBackColor = True
        '
        'optQ130_0
        '
        Me.optQ130_0.AutoSize = True
        Me.optQ130_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ130_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ130_0.Name = "optQ130_0"
        Me.optQ130_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ130_0.TabIndex = 0
        Me.optQ130_0.Tag = "0"
        Me.optQ130_0.Text = "していない。(0)"
        Me.optQ130_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_0.UseVisualStyleBackColor = True
        '
        'optQ130_1
        '
        Me.optQ130_1.AutoSize = True
        Me.optQ130_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ130_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ130_1.Name = "optQ130_1"
        Me.optQ130_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ130_1.TabIndex = 1
        Me.optQ130_1.Tag = "1"
        Me.optQ130_1.Text = "電球その他の部品の取り替え、ネジ止めなどをしている。(1)"
        Me.optQ130_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ130_1.UseVisualStyleBackColor = True
        '
        'Question140Panel
        '
        Me.Question140Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question140Panel.Controls.Add(Me.Q140PanelLayout)
        Me.Question140Panel.Location = New System.Drawing.Point(17, 3520)
        Me.Question140Panel.Name = "pnlQ140"
        Me.Question140Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question140Panel.TabIndex = 24
        '
        'Q140PanelLayout
        '
        Me.Q140PanelLayout.ColumnCount = 2
        Me.Q140PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q140PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q140PanelLayout.Controls.Add(Me.Q140Label, 0, 0)
        Me.Q140PanelLayout.Controls.Add(Me.Q140Layout, 1, 1)
        Me.Q140PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q140PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q140PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q140PanelLayout.Name = "tlpPnlQ140"
        Me.Q140PanelLayout.RowCount = 2
        Me.Q140PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Q140PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Q140PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q140PanelLayout.TabIndex = 30
        '
        'Q140Label
        '
        Me.Q140Label.AutoSize = True
        Me.Q140PanelLayout.SetColumnSpan(Me.Q140Label, 2)
        Me.Q140Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q140Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q140Label.Location = New System.Drawing.Point(5, 5)
        Me.Q140Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Q140Label.Name = "lblQ140"
        Me.Q140Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q140Label.Size = New System.Drawing.Size(753, 73)
        Me.Q140Label.TabIndex = 5
        Me.Q140Label.Text = "14．読書" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　通常の本を対象とし、新聞、週刊誌、パンフレット類はこれに含めない。"
        '
        'Q140Layout
        '
        Me.Q140Layout.ColumnCount = 2
        Me.Q140Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q140Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q140Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Q140Layout.Controls.Add(Me.optQ140_2, 0, 1)
        Me.Q140Layout.Controls.Add(Me.optQ140_3, 0, 1)
        Me.Q140Layout.Controls.Add(Me.optQ140_0, 0, 0)
        Me.Q140Layout.Controls.Add(Me.optQ140_1, 1, 0)
        Me.Q140Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q140Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q140Layout.Location = New System.Drawing.Point(41, 86)
        Me.Q140Layout.Name = "tlpQ140"
        Me.Q140Layout.RowCount = 2
        Me.Q140Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q140Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q140Layout.Size = New System.Drawing.Size(719, 159)
        Me.Q140Layout.TabIndex = 6
        '
        'optQ140_2
        '
        Me.optQ140_2.AutoSize = True
        Me.optQ140_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ140_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ140_2.Name = "optQ140_2"
        Me.optQ140_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ140_2.TabIndex = 2
        Me.optQ140_2.Tag = "2"
        Me.optQ140_2.Text = "時々読んでいる。(月に1回程度)(2)"
        Me.optQ140_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_2.UseVisualStyleBackColor = True
        '
        'optQ140_3
        '
        Me.optQ140_3.AutoSize = True
        Me.optQ140_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ140_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ140_3.Name = "optQ140_3"
        Me.optQ140_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ140_3.TabIndex = 3
        Me.optQ140_3.Tag = "3"
        Me.optQ140_3.Text = "読んでいる。(月に2回以上)(3)"
        Me.optQ140_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_3.UseVisualStyleBackColor = True
        '
        'optQ140_0
        '
        Me.optQ140_0.AutoSize = True
        Me.optQ140_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ140_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ140_0.Name = "optQ140_0"
        Me.optQ140_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ140_0.TabIndex = 0
        Me.optQ140_0.Tag = "0"
        Me.optQ140_0.Text = "読んでいない。(0)"
        Me.optQ140_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_0.UseVisualStyleBackColor = True
        '
        'optQ140_1
        '
        Me.optQ140_1.AutoSize = True
        Me.optQ140_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ140_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ140_1.Name = "optQ140_1"
        Me.optQ140_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ140_1.TabIndex = 1
        Me.optQ140_1.Tag = "1"
        Me.optQ140_1.Text = "まれに読んでいる。(1)"
        Me.optQ140_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ140_1.UseVisualStyleBackColor = True
        '
        'Question150Panel
        '
        Me.Question150Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Question150Panel.Controls.Add(Me.Q150PanelLayout)
        Me.Question150Panel.Location = New System.Drawing.Point(17, 3790)
        Me.Question150Panel.Name = "pnlQ150"
        Me.Question150Panel.Size = New System.Drawing.Size(765, 250)
        Me.Question150Panel.TabIndex = 30
        '
        'Q150PanelLayout
        '
        Me.Q150PanelLayout.ColumnCount = 2
        Me.Q150PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.Q150PanelLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.Q150PanelLayout.Controls.Add(Me.Q150Label, 0, 0)
        Me.Q150PanelLayout.Controls.Add(Me.Q150Layout, 1, 1)
        Me.Q150PanelLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q150PanelLayout.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q150PanelLayout.Location = New System.Drawing.Point(0, 0)
        Me.Q150PanelLayout.Name = "tlpPnlQ150"
        Me.Q150PanelLayout.RowCount = 2
        Me.Q150PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.75!))
        Me.Q150PanelLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.25!))
        Me.Q150PanelLayout.Size = New System.Drawing.Size(763, 248)
        Me.Q150PanelLayout.TabIndex = 31
        '
        'Q150Label
        '
        Me.Q150Label.AutoSize = True
        Me.Q150PanelLayout.SetColumnSpan(Me.Q150Label, 2)
        Me.Q150Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q150Label.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q150Label.Location = New System.Drawing.Point(5, 5)
        Me.Q150Label.Margin = New System.Windows.Forms.Padding(5)
        Me.Q150Label.Name = "lblQ150"
        Me.Q150Label.Padding = New System.Windows.Forms.Padding(2, 3, 0, 0)
        Me.Q150Label.Size = New System.Drawing.Size(753, 73)
        Me.Q150Label.TabIndex = 5
        Me.Q150Label.Text = "15．仕事" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　常勤、非常勤、パートを問わないが、収入を得るもの。ボランティア活動は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　仕事に含めない。"
        '
        'Q150Layout
        '
        Me.Q150Layout.ColumnCount = 2
        Me.Q150Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q150Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q150Layout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Q150Layout.Controls.Add(Me.optQ150_2, 0, 1)
        Me.Q150Layout.Controls.Add(Me.optQ150_3, 0, 1)
        Me.Q150Layout.Controls.Add(Me.optQ150_0, 0, 0)
        Me.Q150Layout.Controls.Add(Me.optQ150_1, 1, 0)
        Me.Q150Layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Q150Layout.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Q150Layout.Location = New System.Drawing.Point(41, 86)
        Me.Q150Layout.Name = "tlpQ150"
        Me.Q150Layout.RowCount = 2
        Me.Q150Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q150Layout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Q150Layout.Size = New System.Drawing.Size(719, 159)
        Me.Q150Layout.TabIndex = 6
        '
        'optQ150_2
        '
        Me.optQ150_2.AutoSize = True
        Me.optQ150_2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ150_2.Location = New System.Drawing.Point(3, 82)
        Me.optQ150_2.Name = "optQ150_2"
        Me.optQ150_2.Size = New System.Drawing.Size(353, 74)
        Me.optQ150_2.TabIndex = 2
        Me.optQ150_2.Tag = "2"
        Me.optQ150_2.Text = "週に10～29時間働いている。(2)"
        Me.optQ150_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_2.UseVisualStyleBackColor = True
        '
        'optQ150_3
        '
        Me.optQ150_3.AutoSize = True
        Me.optQ150_3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ150_3.Location = New System.Drawing.Point(362, 82)
        Me.optQ150_3.Name = "optQ150_3"
        Me.optQ150_3.Size = New System.Drawing.Size(354, 74)
        Me.optQ150_3.TabIndex = 3
        Me.optQ150_3.Tag = "3"
        Me.optQ150_3.Text = "週に30時間以上働いている。(3)"
        Me.optQ150_3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_3.UseVisualStyleBackColor = True
        '
        'optQ150_0
        '
        Me.optQ150_0.AutoSize = True
        Me.optQ150_0.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ150_0.Location = New System.Drawing.Point(3, 3)
        Me.optQ150_0.Name = "optQ150_0"
        Me.optQ150_0.Size = New System.Drawing.Size(353, 73)
        Me.optQ150_0.TabIndex = 0
        Me.optQ150_0.Tag = "0"
        Me.optQ150_0.Text = "していない。(0)"
        Me.optQ150_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_0.UseVisualStyleBackColor = True
        '
        'optQ150_1
        '
        Me.optQ150_1.AutoSize = True
        Me.optQ150_1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optQ150_1.Location = New System.Drawing.Point(362, 3)
        Me.optQ150_1.Name = "optQ150_1"
        Me.optQ150_1.Size = New System.Drawing.Size(354, 73)
        Me.optQ150_1.TabIndex = 1
        Me.optQ150_1.Tag = "1"
        Me.optQ150_1.Text = "週に1～9時間働いている。(1)"
        Me.optQ150_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optQ150_1.UseVisualStyleBackColor = True
        '
        'KaiQuestion150Panel
        '
        Me.KaiQuestion150Panel.Location = New System.Drawing.Point(0, 4050)
        Me.KaiQuestion150Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion150Panel.Name = "pnlKaiQ150"
        Me.KaiQuestion150Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion150Panel.TabIndex = 31
        '
        'KaiQuestion040Panel
        '
        Me.KaiQuestion040Panel.Location = New System.Drawing.Point(0, 1080)
        Me.KaiQuestion040Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion040Panel.Name = "pnlKaiQ040"
        Me.KaiQuestion040Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion040Panel.TabIndex = 32
        '
        'KaiQuestion010Panel
        '
        Me.KaiQuestion010Panel.Location = New System.Drawing.Point(0, 270)
        Me.KaiQuestion010Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion010Panel.Name = "pnlKaiQ010"
        Me.KaiQuestion010Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion010Panel.TabIndex = 33
        '
        'KaiQuestion020Panel
        '
        Me.KaiQuestion020Panel.Location = New System.Drawing.Point(0, 540)
        Me.KaiQuestion020Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion020Panel.Name = "pnlKaiQ020"
        Me.KaiQuestion020Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion020Panel.TabIndex = 34
        '
        'KaiQuestion030Panel
        '
        Me.KaiQuestion030Panel.Location = New System.Drawing.Point(0, 810)
        Me.KaiQuestion030Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion030Panel.Name = "pnlKaiQ030"
        Me.KaiQuestion030Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion030Panel.TabIndex = 35
        '
        'KaiQuestion050Panel
        '
        Me.KaiQuestion050Panel.Location = New System.Drawing.Point(0, 1350)
        Me.KaiQuestion050Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion050Panel.Name = "pnlKaiQ050"
        Me.KaiQuestion050Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion050Panel.TabIndex = 33
        '
        'KaiQuestion060Panel
        '
        Me.KaiQuestion060Panel.Location = New System.Drawing.Point(0, 1620)
        Me.KaiQuestion060Panel.Name = "pnlKaiQ060"
        Me.KaiQuestion060Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion060Panel.TabIndex = 34
        '
        'KaiQuestion070Panel
        '
        Me.KaiQuestion070Panel.Location = New System.Drawing.Point(0, 1890)
        Me.KaiQuestion070Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion070Panel.Name = "pnlKaiQ070"
        Me.KaiQuestion070Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion070Panel.TabIndex = 35
        '
        'KaiQuestion080Panel
        '
        Me.KaiQuestion080Panel.Location = New System.Drawing.Point(0, 2160)
        Me.KaiQuestion080Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion080Panel.Name = "pnlKaiQ080"
        Me.KaiQuestion080Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion080Panel.TabIndex = 36
        '
        'KaiQuestion090Panel
        '
        Me.KaiQuestion090Panel.Location = New System.Drawing.Point(0, 2430)
        Me.KaiQuestion090Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion090Panel.Name = "pnlKaiQ090"
        Me.KaiQuestion090Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion090Panel.TabIndex = 37
        '
        'KaiQuestion100Panel
        '
        Me.KaiQuestion100Panel.Location = New System.Drawing.Point(0, 2700)
        Me.KaiQuestion100Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion100Panel.Name = "pnlKaiQ100"
        Me.KaiQuestion100Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion100Panel.TabIndex = 38
        '
        'KaiQuestion110Panel
        '
        Me.KaiQuestion110Panel.Location = New System.Drawing.Point(0, 2970)
        Me.KaiQuestion110Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion110Panel.Name = "pnlKaiQ110"
        Me.KaiQuestion110Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion110Panel.TabIndex = 39
        '
        'KaiQuestion120Panel
        '
        Me.KaiQuestion120Panel.Location = New System.Drawing.Point(0, 3240)
        Me.KaiQuestion120Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion120Panel.Name = "pnlKaiQ120"
        Me.KaiQuestion120Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion120Panel.TabIndex = 40
        '
        'KaiQuestion130Panel
        '
        Me.KaiQuestion130Panel.Location = New System.Drawing.Point(0, 3510)
        Me.KaiQuestion130Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion130Panel.Name = "pnlKaiQ130"
        Me.KaiQuestion130Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion130Panel.TabIndex = 41
        '
        'KaiQuestion140Panel
        '
        Me.KaiQuestion140Panel.Location = New System.Drawing.Point(0, 3780)
        Me.KaiQuestion140Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion140Panel.Name = "pnlKaiQ140"
        Me.KaiQuestion140Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion140Panel.TabIndex = 42
        '
        'KaiQuestion000Panel
        '
        Me.KaiQuestion000Panel.Location = New System.Drawing.Point(0, 0)
        Me.KaiQuestion000Panel.Margin = New System.Windows.Forms.Padding(0)
        Me.KaiQuestion000Panel.Name = "pnlKaiQ000"
        Me.KaiQuestion000Panel.Size = New System.Drawing.Size(25, 0)
        Me.KaiQuestion000Panel.TabIndex = 34
        '
        'HyokaInputf021
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.KaiQuestion000Panel)
        Me.Controls.Add(Me.KaiQuestion140Panel)
        Me.Controls.Add(Me.KaiQuestion130Panel)
        Me.Controls.Add(Me.KaiQuestion120Panel)
        Me.Controls.Add(Me.KaiQuestion110Panel)
        Me.Controls.Add(Me.KaiQuestion100Panel)
        Me.Controls.Add(Me.KaiQuestion090Panel)
        Me.Controls.Add(Me.KaiQuestion080Panel)
        Me.Controls.Add(Me.KaiQuestion070Panel)
        Me.Controls.Add(Me.KaiQuestion060Panel)
        Me.Controls.Add(Me.KaiQuestion050Panel)
        Me.Controls.Add(Me.KaiQuestion030Panel)
        Me.Controls.Add(Me.KaiQuestion020Panel)
        Me.Controls.Add(Me.KaiQuestion010Panel)
        Me.Controls.Add(Me.KaiQuestion040Panel)
        Me.Controls.Add(Me.KaiQuestion150Panel)
        Me.Controls.Add(Me.Question150Panel)
        Me.Controls.Add(Me.Question140Panel)
        Me.Controls.Add(Me.Question130Panel)
        Me.Controls.Add(Me.Question120Panel)
        Me.Controls.Add(Me.Question110Panel)
        Me.Controls.Add(Me.Question100Panel)
        Me.Controls.Add(Me.Question090Panel)
        Me.Controls.Add(Me.Question080Panel)
        Me.Controls.Add(Me.Question070Panel)
        Me.Controls.Add(Me.Question060Panel)
        Me.Controls.Add(Me.Question050Panel)
        Me.Controls.Add(Me.Question040Panel)
        Me.Controls.Add(Me.Question030Panel)
        Me.Controls.Add(Me.Question020Panel)
        Me.Controls.Add(Me.Question010Panel)
        Me.Name = "HyokaInputf021"
        Me.Size = New System.Drawing.Size(800, 4050)
        Me.Question010PanelTable.ResumeLayout(False)
        Me.Question010PanelTable.PerformLayout()
        Me.Question010Table.ResumeLayout(False)
        Me.Question010Table.PerformLayout()
        Me.Question010Panel.ResumeLayout(False)
        Me.Question020Panel.ResumeLayout(False)
        Me.Question020PanelTable.ResumeLayout(False)
        Me.Question020PanelTable.PerformLayout()
        Me.Question020Table.ResumeLayout(False)
        Me.Question020Table.PerformLayout()
        Me.Question030Panel.ResumeLayout(False)
        Me.Question030PanelTable.ResumeLayout(False)
        Me.Question030PanelTable.PerformLayout()
        Me.Question030Table.ResumeLayout(False)
        Me.Question030Table.PerformLayout()
        Me.Question040Panel.ResumeLayout(False)
        Me.Question040PanelTable.ResumeLayout(False)
        Me.Question040PanelTable.PerformLayout()
        Me.Question040Table.ResumeLayout(False)
        Me.Question040Table.PerformLayout()
        Me.Question050Panel.ResumeLayout(False)
        Me.tlpPnlQ050.ResumeLayout(False)
        Me.tlpPnlQ050.PerformLayout()
        Me.QuestionPanel050.ResumeLayout(False)
        Me.QuestionPanel050.PerformLayout()
        Me.Question060Panel.ResumeLayout(False)
        Me.tlpPnlQ060.ResumeLayout(False)
        Me.tlpPnlQ060.PerformLayout()
        Me.QuestionPanel060.ResumeLayout(False)
        Me.QuestionPanel060.PerformLayout()
        Me.Question070Panel.ResumeLayout(False)
        Me.tlpPnlQ070.ResumeLayout(False)
        Me.tlpPnlQ070.PerformLayout()
        Me.QuestionPanel070.ResumeLayout(False)
        Me.QuestionPanel070.PerformLayout()
        Me.Question080Panel.ResumeLayout(False)
        Me.tlpPnlQ080.ResumeLayout(False)
        Me.tlpPnlQ080.PerformLayout()
        Me.QuestionPanel080.ResumeLayout(False)
        Me.QuestionPanel080.PerformLayout()
        Me.Question090Panel.ResumeLayout(False)
        Me.tlpPnlQ090.ResumeLayout(False)
        Me.tlpPnlQ090.PerformLayout()
        Me.QuestionPanel090.ResumeLayout(False)
        Me.QuestionPanel090.PerformLayout()
        Me.Question100Panel.ResumeLayout(False)
        Me.tlpPnlQ100.ResumeLayout(False)
        Me.tlpPnlQ100.PerformLayout()
        Me.QuestionPanel100.ResumeLayout(False)
        Me.QuestionPanel100.PerformLayout()
        Me.Question110Panel.ResumeLayout(False)
        Me.tlpPnlQ110.ResumeLayout(False)
        Me.tlpPnlQ110.PerformLayout()
        Me.QuestionPanel110.ResumeLayout(False)
        Me.QuestionPanel110.PerformLayout()
        Me.Question120Panel.ResumeLayout(False)
        Me.Q120PanelLayout.ResumeLayout(False)
        Me.Q120PanelLayout.PerformLayout()
        Me.Q120Layout.ResumeLayout(False)
        Me.Q120Layout.PerformLayout()
        Me.Question130Panel.ResumeLayout(False)
        Me.Q130PanelLayout.ResumeLayout(False)
        Me.Q130PanelLayout.PerformLayout()
        Me.Q130Layout.ResumeLayout(False)
        Me.Q130Layout.PerformLayout()
        Me.Question140Panel.ResumeLayout(False)
        Me.Q140PanelLayout.ResumeLayout(False)
        Me.Q140PanelLayout.PerformLayout()
        Me.Q140Layout.ResumeLayout(False)
        Me.Q140Layout.PerformLayout()
        Me.Question150Panel.ResumeLayout(False)
        Me.Q150PanelLayout.ResumeLayout(False)
        Me.Q150PanelLayout.PerformLayout()
        Me.Q150Layout.ResumeLayout(False)
        Me.Q150Layout.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
