<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurveSetting
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelCH1 = New System.Windows.Forms.Label
        Me.LabelCH2 = New System.Windows.Forms.Label
        Me.LabelCH3 = New System.Windows.Forms.Label
        Me.LabelCH4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumTPV = New System.Windows.Forms.NumericUpDown
        Me.NumTSV = New System.Windows.Forms.NumericUpDown
        Me.NumHPV = New System.Windows.Forms.NumericUpDown
        Me.NumHSV = New System.Windows.Forms.NumericUpDown
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.PictureTPV = New System.Windows.Forms.PictureBox
        Me.PictureTSV = New System.Windows.Forms.PictureBox
        Me.PictureHPV = New System.Windows.Forms.PictureBox
        Me.PictureHSV = New System.Windows.Forms.PictureBox
        Me.LabelCH5 = New System.Windows.Forms.Label
        Me.LabelCH6 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.NumTPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureTPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureTSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureHPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureHSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelCH1
        '
        Me.LabelCH1.AutoSize = True
        Me.LabelCH1.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.LabelCH1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCH1.Location = New System.Drawing.Point(16, 40)
        Me.LabelCH1.Name = "LabelCH1"
        Me.LabelCH1.Size = New System.Drawing.Size(35, 21)
        Me.LabelCH1.TabIndex = 2
        Me.LabelCH1.Text = "PV"
        '
        'LabelCH2
        '
        Me.LabelCH2.AutoSize = True
        Me.LabelCH2.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.LabelCH2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCH2.Location = New System.Drawing.Point(16, 79)
        Me.LabelCH2.Name = "LabelCH2"
        Me.LabelCH2.Size = New System.Drawing.Size(35, 21)
        Me.LabelCH2.TabIndex = 2
        Me.LabelCH2.Text = "SV"
        '
        'LabelCH3
        '
        Me.LabelCH3.AutoSize = True
        Me.LabelCH3.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.LabelCH3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCH3.Location = New System.Drawing.Point(16, 117)
        Me.LabelCH3.Name = "LabelCH3"
        Me.LabelCH3.Size = New System.Drawing.Size(35, 21)
        Me.LabelCH3.TabIndex = 2
        Me.LabelCH3.Text = "PV"
        '
        'LabelCH4
        '
        Me.LabelCH4.AutoSize = True
        Me.LabelCH4.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.LabelCH4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCH4.Location = New System.Drawing.Point(16, 155)
        Me.LabelCH4.Name = "LabelCH4"
        Me.LabelCH4.Size = New System.Drawing.Size(35, 21)
        Me.LabelCH4.TabIndex = 2
        Me.LabelCH4.Text = "SV"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(170, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 21)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "線條大小"
        '
        'NumTPV
        '
        Me.NumTPV.DecimalPlaces = 1
        Me.NumTPV.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.NumTPV.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumTPV.Location = New System.Drawing.Point(174, 34)
        Me.NumTPV.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumTPV.Name = "NumTPV"
        Me.NumTPV.Size = New System.Drawing.Size(90, 33)
        Me.NumTPV.TabIndex = 3
        '
        'NumTSV
        '
        Me.NumTSV.DecimalPlaces = 1
        Me.NumTSV.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.NumTSV.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumTSV.Location = New System.Drawing.Point(174, 72)
        Me.NumTSV.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumTSV.Name = "NumTSV"
        Me.NumTSV.Size = New System.Drawing.Size(90, 33)
        Me.NumTSV.TabIndex = 3
        '
        'NumHPV
        '
        Me.NumHPV.DecimalPlaces = 1
        Me.NumHPV.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.NumHPV.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumHPV.Location = New System.Drawing.Point(174, 110)
        Me.NumHPV.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumHPV.Name = "NumHPV"
        Me.NumHPV.Size = New System.Drawing.Size(90, 33)
        Me.NumHPV.TabIndex = 3
        '
        'NumHSV
        '
        Me.NumHSV.DecimalPlaces = 1
        Me.NumHSV.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.NumHSV.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumHSV.Location = New System.Drawing.Point(174, 148)
        Me.NumHSV.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumHSV.Name = "NumHSV"
        Me.NumHSV.Size = New System.Drawing.Size(90, 33)
        Me.NumHSV.TabIndex = 3
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonCancel.Location = New System.Drawing.Point(188, 283)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(100, 33)
        Me.ButtonCancel.TabIndex = 9
        Me.ButtonCancel.Text = "取消"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonOK.Location = New System.Drawing.Point(55, 283)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(100, 33)
        Me.ButtonOK.TabIndex = 8
        Me.ButtonOK.Text = "確定"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'PictureTPV
        '
        Me.PictureTPV.Location = New System.Drawing.Point(92, 34)
        Me.PictureTPV.Name = "PictureTPV"
        Me.PictureTPV.Size = New System.Drawing.Size(76, 33)
        Me.PictureTPV.TabIndex = 10
        Me.PictureTPV.TabStop = False
        '
        'PictureTSV
        '
        Me.PictureTSV.Location = New System.Drawing.Point(92, 73)
        Me.PictureTSV.Name = "PictureTSV"
        Me.PictureTSV.Size = New System.Drawing.Size(76, 33)
        Me.PictureTSV.TabIndex = 10
        Me.PictureTSV.TabStop = False
        '
        'PictureHPV
        '
        Me.PictureHPV.Location = New System.Drawing.Point(92, 111)
        Me.PictureHPV.Name = "PictureHPV"
        Me.PictureHPV.Size = New System.Drawing.Size(76, 33)
        Me.PictureHPV.TabIndex = 10
        Me.PictureHPV.TabStop = False
        '
        'PictureHSV
        '
        Me.PictureHSV.Location = New System.Drawing.Point(92, 149)
        Me.PictureHSV.Name = "PictureHSV"
        Me.PictureHSV.Size = New System.Drawing.Size(76, 33)
        Me.PictureHSV.TabIndex = 10
        Me.PictureHSV.TabStop = False
        '
        'LabelCH5
        '
        Me.LabelCH5.AutoSize = True
        Me.LabelCH5.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.LabelCH5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCH5.Location = New System.Drawing.Point(16, 197)
        Me.LabelCH5.Name = "LabelCH5"
        Me.LabelCH5.Size = New System.Drawing.Size(35, 21)
        Me.LabelCH5.TabIndex = 2
        Me.LabelCH5.Text = "PV"
        '
        'LabelCH6
        '
        Me.LabelCH6.AutoSize = True
        Me.LabelCH6.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.LabelCH6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCH6.Location = New System.Drawing.Point(16, 234)
        Me.LabelCH6.Name = "LabelCH6"
        Me.LabelCH6.Size = New System.Drawing.Size(35, 21)
        Me.LabelCH6.TabIndex = 2
        Me.LabelCH6.Text = "SV"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Location = New System.Drawing.Point(174, 189)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(90, 33)
        Me.NumericUpDown1.TabIndex = 3
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 1
        Me.NumericUpDown2.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Location = New System.Drawing.Point(174, 227)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(90, 33)
        Me.NumericUpDown2.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(92, 190)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(76, 33)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(92, 227)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(76, 33)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("新細明體", 15.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(103, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "顏色"
        '
        'CurveSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 334)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureHSV)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureHPV)
        Me.Controls.Add(Me.PictureTSV)
        Me.Controls.Add(Me.PictureTPV)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.NumHSV)
        Me.Controls.Add(Me.NumHPV)
        Me.Controls.Add(Me.NumTSV)
        Me.Controls.Add(Me.LabelCH6)
        Me.Controls.Add(Me.NumTPV)
        Me.Controls.Add(Me.LabelCH5)
        Me.Controls.Add(Me.LabelCH4)
        Me.Controls.Add(Me.LabelCH3)
        Me.Controls.Add(Me.LabelCH2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelCH1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "CurveSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "曲線色彩/線條樣式"
        CType(Me.NumTPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureTPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureTSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureHPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureHSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelCH1 As System.Windows.Forms.Label
    Friend WithEvents LabelCH2 As System.Windows.Forms.Label
    Friend WithEvents LabelCH3 As System.Windows.Forms.Label
    Friend WithEvents LabelCH4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumTPV As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumTSV As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHPV As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHSV As System.Windows.Forms.NumericUpDown
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents PictureTPV As System.Windows.Forms.PictureBox
    Friend WithEvents PictureTSV As System.Windows.Forms.PictureBox
    Friend WithEvents PictureHPV As System.Windows.Forms.PictureBox
    Friend WithEvents PictureHSV As System.Windows.Forms.PictureBox
    Friend WithEvents LabelCH5 As System.Windows.Forms.Label
    Friend WithEvents LabelCH6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
