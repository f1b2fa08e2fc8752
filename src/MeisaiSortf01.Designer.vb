<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeisaiSortf01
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grbSort1 = New System.Windows.Forms.GroupBox()
        Me.optSort12 = New System.Windows.Forms.RadioButton()
        Me.optSort11 = New System.Windows.Forms.RadioButton()
        Me.cboSort1 = New System.Windows.Forms.ComboBox()
        Me.grbSort2 = New System.Windows.Forms.GroupBox()
        Me.optSort22 = New System.Windows.Forms.RadioButton()
        Me.optSort21 = New System.Windows.Forms.RadioButton()
        Me.cboSort2 = New System.Windows.Forms.ComboBox()
        Me.grbSort3 = New System.Windows.Forms.GroupBox()
        Me.optSort32 = New System.Windows.Forms.RadioButton()
        Me.optSort31 = New System.Windows.Forms.RadioButton()
        Me.cboSort3 = New System.Windows.Forms.ComboBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.grbSort1.SuspendLayout()
        Me.grbSort2.SuspendLayout()
        Me.grbSort3.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbSort1
        '
        Me.grbSort1.Controls.Add(Me.optSort12)
        Me.grbSort1.Controls.Add(Me.optSort11)
        Me.grbSort1.Controls.Add(Me.cboSort1)
        Me.grbSort1.ForeColor = System.Drawing.Color.Black
        Me.grbSort1.Location = New System.Drawing.Point(8, 8)
        Me.grbSort1.Margin = New System.Windows.Forms.Padding(4)
        Me.grbSort1.Name = "grbSort1"
        Me.grbSort1.Padding = New System.Windows.Forms.Padding(4)
        Me.grbSort1.Size = New System.Drawing.Size(352, 64)
        Me.grbSort1.TabIndex = 0
        Me.grbSort1.TabStop = False
        Me.grbSort1.Text = "最優先されるキー"
        '
        'optSort12
        '
        Me.optSort12.AutoSize = True
        Me.optSort12.Location = New System.Drawing.Point(256, 40)
        Me.optSort12.Name = "optSort12"
        Me.optSort12.Size = New System.Drawing.Size(58, 20)
        Me.optSort12.TabIndex = 3
        Me.optSort12.Tag = "CL"
        Me.optSort12.Text = "降順"
        Me.optSort12.UseVisualStyleBackColor = True
        '
        'optSort11
        '
        Me.optSort11.AutoSize = True
        Me.optSort11.Checked = True
        Me.optSort11.Location = New System.Drawing.Point(256, 16)
        Me.optSort11.Name = "optSort11"
        Me.optSort11.Size = New System.Drawing.Size(58, 20)
        Me.optSort11.TabIndex = 2
        Me.optSort11.TabStop = True
        Me.optSort11.Tag = "CL"
        Me.optSort11.Text = "昇順"
        Me.optSort11.UseVisualStyleBackColor = True
        '
        'cboSort1
        '
        Me.cboSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort1.FormattingEnabled = True
        Me.cboSort1.Location = New System.Drawing.Point(24, 24)
        Me.cboSort1.Name = "cboSort1"
        Me.cboSort1.Size = New System.Drawing.Size(210, 24)
        Me.cboSort1.TabIndex = 1
        Me.cboSort1.TabStop = False
        Me.cboSort1.Tag = "CL"
        '
        'grbSort2
        '
        Me.grbSort2.Controls.Add(Me.optSort22)
        Me.grbSort2.Controls.Add(Me.optSort21)
        Me.grbSort2.Controls.Add(Me.cboSort2)
        Me.grbSort2.ForeColor = System.Drawing.Color.Black
        Me.grbSort2.Location = New System.Drawing.Point(8, 80)
        Me.grbSort2.Margin = New System.Windows.Forms.Padding(4)
        Me.grbSort2.Name = "grbSort2"
        Me.grbSort2.Padding = New System.Windows.Forms.Padding(4)
        Me.grbSort2.Size = New System.Drawing.Size(352, 64)
        Me.grbSort2.TabIndex = 4
        Me.grbSort2.TabStop = False
        Me.grbSort2.Text = "２番目に優先されるキー"
        '
        'optSort22
        '
        Me.optSort22.AutoSize = True
        Me.optSort22.Location = New System.Drawing.Point(256, 40)
        Me.optSort22.Name = "optSort22"
        Me.optSort22.Size = New System.Drawing.Size(58, 20)
        Me.optSort22.TabIndex = 7
        Me.optSort22.Tag = "CL"
        Me.optSort22.Text = "降順"
        Me.optSort22.UseVisualStyleBackColor = True
        '
        'optSort21
        '
        Me.optSort21.AutoSize = True
        Me.optSort21.Checked = True
        Me.optSort21.Location = New System.Drawing.Point(256, 16)
        Me.optSort21.Name = "optSort21"
        Me.optSort21.Size = New System.Drawing.Size(58, 20)
        Me.optSort21.TabIndex = 6
        Me.optSort21.TabStop = True
        Me.optSort21.Tag = "CL"
        Me.optSort21.Text = "昇順"
        Me.optSort21.UseVisualStyleBackColor = True
        '
        'cboSort2
        '
        Me.cboSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort2.FormattingEnabled = True
        Me.cboSort2.Location = New System.Drawing.Point(24, 24)
        Me.cboSort2.Name = "cboSort2"
        Me.cboSort2.Size = New System.Drawing.Size(210, 24)
        Me.cboSort2.TabIndex = 5
        Me.cboSort2.TabStop = False
        Me.cboSort2.Tag = "CL"
        '
        'grbSort3
        '
        Me.grbSort3.Controls.Add(Me.optSort32)
        Me.grbSort3.Controls.Add(Me.optSort31)
        Me.grbSort3.Controls.Add(Me.cboSort3)
        Me.grbSort3.ForeColor = System.Drawing.Color.Black
        Me.grbSort3.Location = New System.Drawing.Point(8, 152)
        Me.grbSort3.Margin = New System.Windows.Forms.Padding(4)
        Me.grbSort3.Name = "grbSort3"
        Me.grbSort3.Padding = New System.Windows.Forms.Padding(4)
        Me.grbSort3.Size = New System.Drawing.Size(352, 64)
        Me.grbSort3.TabIndex = 8
        Me.grbSort3.TabStop = False
        Me.grbSort3.Text = "３番目に優先されるキー"
        '
        'optSort32
        '
        Me.optSort32.AutoSize = True
        Me.optSort32.Location = New System.Drawing.Point(256, 40)
        Me.optSort32.Name = "optSort32"
        Me.optSort32.Size = New System.Drawing.Size(58, 20)
        Me.optSort32.TabIndex = 11
        Me.optSort32.Tag = "CL"
        Me.optSort32.Text = "降順"
        Me.optSort32.UseVisualStyleBackColor = True
        '
        'optSort31
        '
        Me.optSort31.AutoSize = True
        Me.optSort31.Checked = True
        Me.optSort31.Location = New System.Drawing.Point(256, 16)
        Me.optSort31.Name = "optSort31"
        Me.optSort31.Size = New System.Drawing.Size(58, 20)
        Me.optSort31.TabIndex = 10
        Me.optSort31.TabStop = True
        Me.optSort31.Tag = "CL"
        Me.optSort31.Text = "昇順"
        Me.optSort31.UseVisualStyleBackColor = True
        '
        'cboSort3
        '
        Me.cboSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort3.FormattingEnabled = True
        Me.cboSort3.Location = New System.Drawing.Point(24, 24)
        Me.cboSort3.Name = "cboSort3"
        Me.cboSort3.Size = New System.Drawing.Size(210, 24)
        Me.cboSort3.TabIndex = 9
        Me.cboSort3.TabStop = False
        Me.cboSort3.Tag = "CL"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(224, 224)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(68, 28)
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.TabStop = False
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(292, 224)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(68, 28)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'MeisaiSortf01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(372, 263)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.grbSort3)
        Me.Controls.Add(Me.grbSort2)
        Me.Controls.Add(Me.grbSort1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MeisaiSortf01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "並べ替え"
        Me.grbSort1.ResumeLayout(False)
        Me.grbSort1.PerformLayout()
        Me.grbSort2.ResumeLayout(False)
        Me.grbSort2.PerformLayout()
        Me.grbSort3.ResumeLayout(False)
        Me.grbSort3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grbSort1 As System.Windows.Forms.GroupBox
    Friend WithEvents optSort12 As System.Windows.Forms.RadioButton
    Friend WithEvents optSort11 As System.Windows.Forms.RadioButton
    Friend WithEvents cboSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents grbSort2 As System.Windows.Forms.GroupBox
    Friend WithEvents optSort22 As System.Windows.Forms.RadioButton
    Friend WithEvents optSort21 As System.Windows.Forms.RadioButton
    Friend WithEvents cboSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents grbSort3 As System.Windows.Forms.GroupBox
    Friend WithEvents optSort32 As System.Windows.Forms.RadioButton
    Friend WithEvents optSort31 As System.Windows.Forms.RadioButton
    Friend WithEvents cboSort3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
