<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrinterSelf01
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
        Me.cmbPrinterSel = New System.Windows.Forms.ComboBox
        Me.cmdPrinterSet = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.gpbBusu = New System.Windows.Forms.GroupBox
        Me.chkButani = New System.Windows.Forms.CheckBox
        Me.nmdBusu = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.gpbBusu.SuspendLayout()
        CType(Me.nmdBusu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbPrinterSel
        '
        Me.cmbPrinterSel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbPrinterSel.FormattingEnabled = True
        Me.cmbPrinterSel.Location = New System.Drawing.Point(19, 13)
        Me.cmbPrinterSel.Name = "cmbPrinterSel"
        Me.cmbPrinterSel.Size = New System.Drawing.Size(337, 23)
        Me.cmbPrinterSel.TabIndex = 0
        '
        'cmdPrinterSet
        '
        Me.cmdPrinterSet.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrinterSet.Location = New System.Drawing.Point(363, 11)
        Me.cmdPrinterSet.Name = "cmdPrinterSet"
        Me.cmdPrinterSet.Size = New System.Drawing.Size(85, 27)
        Me.cmdPrinterSet.TabIndex = 1
        Me.cmdPrinterSet.Text = "プロパティ"
        Me.cmdPrinterSet.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(19, 94)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(85, 26)
        Me.cmdPrint.TabIndex = 2
        Me.cmdPrint.Text = "印刷"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(110, 94)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(85, 26)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "キャンセル"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'gpbBusu
        '
        Me.gpbBusu.Controls.Add(Me.chkButani)
        Me.gpbBusu.Controls.Add(Me.nmdBusu)
        Me.gpbBusu.Controls.Add(Me.Label1)
        Me.gpbBusu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gpbBusu.ForeColor = System.Drawing.Color.Blue
        Me.gpbBusu.Location = New System.Drawing.Point(303, 53)
        Me.gpbBusu.Name = "gpbBusu"
        Me.gpbBusu.Size = New System.Drawing.Size(145, 67)
        Me.gpbBusu.TabIndex = 4
        Me.gpbBusu.TabStop = False
        Me.gpbBusu.Text = "印刷部数"
        '
        'chkButani
        '
        Me.chkButani.AutoSize = True
        Me.chkButani.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkButani.Location = New System.Drawing.Point(22, 42)
        Me.chkButani.Name = "chkButani"
        Me.chkButani.Size = New System.Drawing.Size(113, 19)
        Me.chkButani.TabIndex = 2
        Me.chkButani.Text = "部単位で印刷"
        Me.chkButani.UseVisualStyleBackColor = True
        '
        'nmdBusu
        '
        Me.nmdBusu.Location = New System.Drawing.Point(60, 17)
        Me.nmdBusu.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nmdBusu.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmdBusu.Name = "nmdBusu"
        Me.nmdBusu.Size = New System.Drawing.Size(58, 22)
        Me.nmdBusu.TabIndex = 1
        Me.nmdBusu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nmdBusu.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(17, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "部数"
        '
        'PrinterSelf01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(460, 132)
        Me.ControlBox = False
        Me.Controls.Add(Me.gpbBusu)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdPrinterSet)
        Me.Controls.Add(Me.cmbPrinterSel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrinterSelf01"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷"
        Me.gpbBusu.ResumeLayout(False)
        Me.gpbBusu.PerformLayout()
        CType(Me.nmdBusu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbPrinterSel As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPrinterSet As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents gpbBusu As System.Windows.Forms.GroupBox
    Friend WithEvents chkButani As System.Windows.Forms.CheckBox
    Friend WithEvents nmdBusu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
