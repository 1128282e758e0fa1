<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeterSet
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MeterSet))
        Me.LabelCH1 = New System.Windows.Forms.Label()
        Me.LabelCH2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLoCH1 = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.txtHiCH1 = New System.Windows.Forms.TextBox()
        Me.txtLoCH2 = New System.Windows.Forms.TextBox()
        Me.txtHiCH2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelCH3 = New System.Windows.Forms.Label()
        Me.txtLoCH3 = New System.Windows.Forms.TextBox()
        Me.txtHiCH3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelCH4 = New System.Windows.Forms.Label()
        Me.txtLoCH4 = New System.Windows.Forms.TextBox()
        Me.txtHiCH4 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelCH5 = New System.Windows.Forms.Label()
        Me.txtLoCH5 = New System.Windows.Forms.TextBox()
        Me.txtHiCH5 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelCH6 = New System.Windows.Forms.Label()
        Me.txtLoCH6 = New System.Windows.Forms.TextBox()
        Me.txtHiCH6 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LabelCH1
        '
        resources.ApplyResources(Me.LabelCH1, "LabelCH1")
        Me.LabelCH1.Name = "LabelCH1"
        '
        'LabelCH2
        '
        resources.ApplyResources(Me.LabelCH2, "LabelCH2")
        Me.LabelCH2.Name = "LabelCH2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtLoCH1
        '
        resources.ApplyResources(Me.txtLoCH1, "txtLoCH1")
        Me.txtLoCH1.Name = "txtLoCH1"
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.ButtonCancel, "ButtonCancel")
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'txtHiCH1
        '
        resources.ApplyResources(Me.txtHiCH1, "txtHiCH1")
        Me.txtHiCH1.Name = "txtHiCH1"
        '
        'txtLoCH2
        '
        resources.ApplyResources(Me.txtLoCH2, "txtLoCH2")
        Me.txtLoCH2.Name = "txtLoCH2"
        '
        'txtHiCH2
        '
        resources.ApplyResources(Me.txtHiCH2, "txtHiCH2")
        Me.txtHiCH2.Name = "txtHiCH2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'LabelCH3
        '
        resources.ApplyResources(Me.LabelCH3, "LabelCH3")
        Me.LabelCH3.Name = "LabelCH3"
        '
        'txtLoCH3
        '
        resources.ApplyResources(Me.txtLoCH3, "txtLoCH3")
        Me.txtLoCH3.Name = "txtLoCH3"
        '
        'txtHiCH3
        '
        resources.ApplyResources(Me.txtHiCH3, "txtHiCH3")
        Me.txtHiCH3.Name = "txtHiCH3"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'LabelCH4
        '
        resources.ApplyResources(Me.LabelCH4, "LabelCH4")
        Me.LabelCH4.Name = "LabelCH4"
        '
        'txtLoCH4
        '
        resources.ApplyResources(Me.txtLoCH4, "txtLoCH4")
        Me.txtLoCH4.Name = "txtLoCH4"
        '
        'txtHiCH4
        '
        resources.ApplyResources(Me.txtHiCH4, "txtHiCH4")
        Me.txtHiCH4.Name = "txtHiCH4"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'LabelCH5
        '
        resources.ApplyResources(Me.LabelCH5, "LabelCH5")
        Me.LabelCH5.Name = "LabelCH5"
        '
        'txtLoCH5
        '
        resources.ApplyResources(Me.txtLoCH5, "txtLoCH5")
        Me.txtLoCH5.Name = "txtLoCH5"
        '
        'txtHiCH5
        '
        resources.ApplyResources(Me.txtHiCH5, "txtHiCH5")
        Me.txtHiCH5.Name = "txtHiCH5"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'LabelCH6
        '
        resources.ApplyResources(Me.LabelCH6, "LabelCH6")
        Me.LabelCH6.Name = "LabelCH6"
        '
        'txtLoCH6
        '
        resources.ApplyResources(Me.txtLoCH6, "txtLoCH6")
        Me.txtLoCH6.Name = "txtLoCH6"
        '
        'txtHiCH6
        '
        resources.ApplyResources(Me.txtHiCH6, "txtHiCH6")
        Me.txtHiCH6.Name = "txtHiCH6"
        '
        'MeterSet
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.txtHiCH6)
        Me.Controls.Add(Me.txtHiCH5)
        Me.Controls.Add(Me.txtHiCH4)
        Me.Controls.Add(Me.txtHiCH3)
        Me.Controls.Add(Me.txtHiCH2)
        Me.Controls.Add(Me.txtHiCH1)
        Me.Controls.Add(Me.txtLoCH6)
        Me.Controls.Add(Me.txtLoCH5)
        Me.Controls.Add(Me.LabelCH6)
        Me.Controls.Add(Me.txtLoCH4)
        Me.Controls.Add(Me.LabelCH5)
        Me.Controls.Add(Me.txtLoCH3)
        Me.Controls.Add(Me.LabelCH4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtLoCH2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LabelCH3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtLoCH1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelCH2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelCH1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MeterSet"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelCH1 As System.Windows.Forms.Label
    Friend WithEvents LabelCH2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLoCH1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents txtHiCH1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoCH2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHiCH2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelCH3 As System.Windows.Forms.Label
    Friend WithEvents txtLoCH3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHiCH3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelCH4 As System.Windows.Forms.Label
    Friend WithEvents txtLoCH4 As System.Windows.Forms.TextBox
    Friend WithEvents txtHiCH4 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelCH5 As System.Windows.Forms.Label
    Friend WithEvents txtLoCH5 As System.Windows.Forms.TextBox
    Friend WithEvents txtHiCH5 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelCH6 As System.Windows.Forms.Label
    Friend WithEvents txtLoCH6 As System.Windows.Forms.TextBox
    Friend WithEvents txtHiCH6 As System.Windows.Forms.TextBox
End Class
