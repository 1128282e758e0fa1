<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustumizeTitle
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
        Me.TXTtitleCH1 = New System.Windows.Forms.TextBox()
        Me.TXTtitleCH2 = New System.Windows.Forms.TextBox()
        Me.TXTCH1Unit = New System.Windows.Forms.TextBox()
        Me.TXTtitleCH3 = New System.Windows.Forms.TextBox()
        Me.TXTtitleCH4 = New System.Windows.Forms.TextBox()
        Me.TXTCH2Unit = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.TXTCH3Unit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXTCH4Unit = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TXTtitleCH5 = New System.Windows.Forms.TextBox()
        Me.TXTtitleCH6 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TXTCH5Unit = New System.Windows.Forms.TextBox()
        Me.TXTCH6Unit = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TXTtitleCH1
        '
        Me.TXTtitleCH1.Location = New System.Drawing.Point(65, 21)
        Me.TXTtitleCH1.Name = "TXTtitleCH1"
        Me.TXTtitleCH1.Size = New System.Drawing.Size(86, 22)
        Me.TXTtitleCH1.TabIndex = 0
        '
        'TXTtitleCH2
        '
        Me.TXTtitleCH2.Location = New System.Drawing.Point(65, 49)
        Me.TXTtitleCH2.Name = "TXTtitleCH2"
        Me.TXTtitleCH2.Size = New System.Drawing.Size(86, 22)
        Me.TXTtitleCH2.TabIndex = 0
        '
        'TXTCH1Unit
        '
        Me.TXTCH1Unit.Location = New System.Drawing.Point(212, 21)
        Me.TXTCH1Unit.Name = "TXTCH1Unit"
        Me.TXTCH1Unit.Size = New System.Drawing.Size(86, 22)
        Me.TXTCH1Unit.TabIndex = 0
        '
        'TXTtitleCH3
        '
        Me.TXTtitleCH3.Location = New System.Drawing.Point(65, 77)
        Me.TXTtitleCH3.Name = "TXTtitleCH3"
        Me.TXTtitleCH3.Size = New System.Drawing.Size(86, 22)
        Me.TXTtitleCH3.TabIndex = 0
        '
        'TXTtitleCH4
        '
        Me.TXTtitleCH4.Location = New System.Drawing.Point(65, 105)
        Me.TXTtitleCH4.Name = "TXTtitleCH4"
        Me.TXTtitleCH4.Size = New System.Drawing.Size(86, 22)
        Me.TXTtitleCH4.TabIndex = 0
        '
        'TXTCH2Unit
        '
        Me.TXTCH2Unit.Location = New System.Drawing.Point(212, 49)
        Me.TXTCH2Unit.Name = "TXTCH2Unit"
        Me.TXTCH2Unit.Size = New System.Drawing.Size(86, 22)
        Me.TXTCH2Unit.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "CH1名稱"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "CH2名稱"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(171, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "單位1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "CH3名稱"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "CH4名稱"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(171, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "單位2"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonCancel.Location = New System.Drawing.Point(198, 212)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(100, 33)
        Me.ButtonCancel.TabIndex = 24
        Me.ButtonCancel.Text = "取消"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonOK.Location = New System.Drawing.Point(65, 212)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(100, 33)
        Me.ButtonOK.TabIndex = 23
        Me.ButtonOK.Text = "確定"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'TXTCH3Unit
        '
        Me.TXTCH3Unit.Location = New System.Drawing.Point(212, 77)
        Me.TXTCH3Unit.Name = "TXTCH3Unit"
        Me.TXTCH3Unit.Size = New System.Drawing.Size(86, 22)
        Me.TXTCH3Unit.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(171, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "單位3"
        '
        'TXTCH4Unit
        '
        Me.TXTCH4Unit.Location = New System.Drawing.Point(212, 105)
        Me.TXTCH4Unit.Name = "TXTCH4Unit"
        Me.TXTCH4Unit.Size = New System.Drawing.Size(86, 22)
        Me.TXTCH4Unit.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(171, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "單位4"
        '
        'TXTtitleCH5
        '
        Me.TXTtitleCH5.Location = New System.Drawing.Point(65, 133)
        Me.TXTtitleCH5.Name = "TXTtitleCH5"
        Me.TXTtitleCH5.Size = New System.Drawing.Size(86, 22)
        Me.TXTtitleCH5.TabIndex = 0
        '
        'TXTtitleCH6
        '
        Me.TXTtitleCH6.Location = New System.Drawing.Point(65, 161)
        Me.TXTtitleCH6.Name = "TXTtitleCH6"
        Me.TXTtitleCH6.Size = New System.Drawing.Size(86, 22)
        Me.TXTtitleCH6.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "CH5名稱"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 164)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 12)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "CH6名稱"
        '
        'TXTCH5Unit
        '
        Me.TXTCH5Unit.Location = New System.Drawing.Point(212, 133)
        Me.TXTCH5Unit.Name = "TXTCH5Unit"
        Me.TXTCH5Unit.Size = New System.Drawing.Size(86, 22)
        Me.TXTCH5Unit.TabIndex = 0
        '
        'TXTCH6Unit
        '
        Me.TXTCH6Unit.Location = New System.Drawing.Point(212, 161)
        Me.TXTCH6Unit.Name = "TXTCH6Unit"
        Me.TXTCH6Unit.Size = New System.Drawing.Size(86, 22)
        Me.TXTCH6Unit.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(171, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "單位5"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(171, 164)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "單位6"
        '
        'CustumizeTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(375, 257)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXTCH1Unit)
        Me.Controls.Add(Me.TXTtitleCH2)
        Me.Controls.Add(Me.TXTtitleCH1)
        Me.Controls.Add(Me.TXTCH6Unit)
        Me.Controls.Add(Me.TXTCH4Unit)
        Me.Controls.Add(Me.TXTCH5Unit)
        Me.Controls.Add(Me.TXTCH3Unit)
        Me.Controls.Add(Me.TXTCH2Unit)
        Me.Controls.Add(Me.TXTtitleCH6)
        Me.Controls.Add(Me.TXTtitleCH4)
        Me.Controls.Add(Me.TXTtitleCH5)
        Me.Controls.Add(Me.TXTtitleCH3)
        Me.Name = "CustumizeTitle"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "自訂量測抬頭及單位"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TXTtitleCH1 As System.Windows.Forms.TextBox
    Friend WithEvents TXTtitleCH2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTCH1Unit As System.Windows.Forms.TextBox
    Friend WithEvents TXTtitleCH3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTtitleCH4 As System.Windows.Forms.TextBox
    Friend WithEvents TXTCH2Unit As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TXTCH3Unit As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXTCH4Unit As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TXTtitleCH5 As System.Windows.Forms.TextBox
    Friend WithEvents TXTtitleCH6 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TXTCH5Unit As System.Windows.Forms.TextBox
    Friend WithEvents TXTCH6Unit As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
