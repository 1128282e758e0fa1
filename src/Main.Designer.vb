<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.檔案FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開啟檔案OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.連結檔案ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.儲存曲線SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.列印文件PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.匯出CSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.離開QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.檢視VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.顯示CH1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.顯示CH2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.顯示CH3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.顯示CH4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.顯示CH5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.顯示CH6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.量測抬頭及單位設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.曲線顏色線條樣式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.曲線背景顏色設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.曲線顯示刻度設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.曲線標題ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.鼠標追蹤設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.固定時間間隔ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.動態時間間隔較慢ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.說明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.關於ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.語言LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁體中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListBoxFilenames = New System.Windows.Forms.ListBox()
        Me.ButtonDEL = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBoxPageTotal = New System.Windows.Forms.TextBox()
        Me.TextBoxPage = New System.Windows.Forms.TextBox()
        Me.ComboBoxMeter = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonPrev = New System.Windows.Forms.Button()
        Me.ButtonNext = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LabelWait = New System.Windows.Forms.Label()
        Me.ButtonTop = New System.Windows.Forms.Button()
        Me.ButtonEnd = New System.Windows.Forms.Button()
        Me.TextBoxTitle = New System.Windows.Forms.TextBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.PictureBoxCover = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCurve = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.LabelFilecount = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnDN = New System.Windows.Forms.Button()
        Me.btnUP = New System.Windows.Forms.Button()
        Me.btnDEL = New System.Windows.Forms.Button()
        Me.ButtonListCLR = New System.Windows.Forms.Button()
        Me.btnDir = New System.Windows.Forms.Button()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.ButtonExport = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.LabelUnitCH4 = New System.Windows.Forms.Label()
        Me.LabeltitleCH4 = New System.Windows.Forms.Label()
        Me.LabelUnitCH3 = New System.Windows.Forms.Label()
        Me.LabeltitleCH3 = New System.Windows.Forms.Label()
        Me.LabeltitleCH2 = New System.Windows.Forms.Label()
        Me.LabelUnitCH2 = New System.Windows.Forms.Label()
        Me.LabeltitleCH1 = New System.Windows.Forms.Label()
        Me.LabelUnitCH1 = New System.Windows.Forms.Label()
        Me.LabelCH4Value = New System.Windows.Forms.Label()
        Me.LabelCH2Value = New System.Windows.Forms.Label()
        Me.LabelCH3Value = New System.Windows.Forms.Label()
        Me.LabelCH1Value = New System.Windows.Forms.Label()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.LabelDate = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelTitleName = New System.Windows.Forms.Label()
        Me.LabelTitleValue = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.LabelCH5Value = New System.Windows.Forms.Label()
        Me.LabelCH6Value = New System.Windows.Forms.Label()
        Me.LabelTitleCH5 = New System.Windows.Forms.Label()
        Me.LabelUnitCH5 = New System.Windows.Forms.Label()
        Me.LabelTitleCH6 = New System.Windows.Forms.Label()
        Me.LabelUnitCH6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBoxCover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCurve, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.檔案FToolStripMenuItem, Me.檢視VToolStripMenuItem, Me.設定SToolStripMenuItem, Me.說明ToolStripMenuItem, Me.語言LToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(999, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '檔案FToolStripMenuItem
        '
        Me.檔案FToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開啟檔案OToolStripMenuItem, Me.連結檔案ToolStripMenuItem1, Me.儲存曲線SToolStripMenuItem, Me.列印文件PToolStripMenuItem, Me.匯出CSVToolStripMenuItem, Me.ToolStripSeparator1, Me.離開QToolStripMenuItem})
        Me.檔案FToolStripMenuItem.Name = "檔案FToolStripMenuItem"
        Me.檔案FToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.檔案FToolStripMenuItem.Text = "檔案(&F)"
        '
        '開啟檔案OToolStripMenuItem
        '
        Me.開啟檔案OToolStripMenuItem.Name = "開啟檔案OToolStripMenuItem"
        Me.開啟檔案OToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.開啟檔案OToolStripMenuItem.Text = "開啟檔案(&O)"
        '
        '連結檔案ToolStripMenuItem1
        '
        Me.連結檔案ToolStripMenuItem1.Name = "連結檔案ToolStripMenuItem1"
        Me.連結檔案ToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.連結檔案ToolStripMenuItem1.Text = "連結檔案"
        Me.連結檔案ToolStripMenuItem1.Visible = False
        '
        '儲存曲線SToolStripMenuItem
        '
        Me.儲存曲線SToolStripMenuItem.Name = "儲存曲線SToolStripMenuItem"
        Me.儲存曲線SToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.儲存曲線SToolStripMenuItem.Text = "儲存曲線(&S)"
        '
        '列印文件PToolStripMenuItem
        '
        Me.列印文件PToolStripMenuItem.Name = "列印文件PToolStripMenuItem"
        Me.列印文件PToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.列印文件PToolStripMenuItem.Text = "預覽列印(&P)"
        '
        '匯出CSVToolStripMenuItem
        '
        Me.匯出CSVToolStripMenuItem.Name = "匯出CSVToolStripMenuItem"
        Me.匯出CSVToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.匯出CSVToolStripMenuItem.Text = "匯出資料"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(137, 6)
        '
        '離開QToolStripMenuItem
        '
        Me.離開QToolStripMenuItem.Name = "離開QToolStripMenuItem"
        Me.離開QToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.離開QToolStripMenuItem.Text = "結束程式(&Q)"
        '
        '檢視VToolStripMenuItem
        '
        Me.檢視VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.顯示CH1ToolStripMenuItem, Me.顯示CH2ToolStripMenuItem, Me.顯示CH3ToolStripMenuItem, Me.顯示CH4ToolStripMenuItem, Me.顯示CH5ToolStripMenuItem, Me.顯示CH6ToolStripMenuItem})
        Me.檢視VToolStripMenuItem.Name = "檢視VToolStripMenuItem"
        Me.檢視VToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.檢視VToolStripMenuItem.Text = "檢視(&V)"
        '
        '顯示CH1ToolStripMenuItem
        '
        Me.顯示CH1ToolStripMenuItem.Checked = True
        Me.顯示CH1ToolStripMenuItem.CheckOnClick = True
        Me.顯示CH1ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.顯示CH1ToolStripMenuItem.Name = "顯示CH1ToolStripMenuItem"
        Me.顯示CH1ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.顯示CH1ToolStripMenuItem.Text = "顯示CH1"
        '
        '顯示CH2ToolStripMenuItem
        '
        Me.顯示CH2ToolStripMenuItem.Checked = True
        Me.顯示CH2ToolStripMenuItem.CheckOnClick = True
        Me.顯示CH2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.顯示CH2ToolStripMenuItem.Name = "顯示CH2ToolStripMenuItem"
        Me.顯示CH2ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.顯示CH2ToolStripMenuItem.Text = "顯示CH2"
        '
        '顯示CH3ToolStripMenuItem
        '
        Me.顯示CH3ToolStripMenuItem.Checked = True
        Me.顯示CH3ToolStripMenuItem.CheckOnClick = True
        Me.顯示CH3ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.顯示CH3ToolStripMenuItem.Name = "顯示CH3ToolStripMenuItem"
        Me.顯示CH3ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.顯示CH3ToolStripMenuItem.Text = "顯示CH3"
        '
        '顯示CH4ToolStripMenuItem
        '
        Me.顯示CH4ToolStripMenuItem.Checked = True
        Me.顯示CH4ToolStripMenuItem.CheckOnClick = True
        Me.顯示CH4ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.顯示CH4ToolStripMenuItem.Name = "顯示CH4ToolStripMenuItem"
        Me.顯示CH4ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.顯示CH4ToolStripMenuItem.Text = "顯示CH4"
        '
        '顯示CH5ToolStripMenuItem
        '
        Me.顯示CH5ToolStripMenuItem.Checked = True
        Me.顯示CH5ToolStripMenuItem.CheckOnClick = True
        Me.顯示CH5ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.顯示CH5ToolStripMenuItem.Name = "顯示CH5ToolStripMenuItem"
        Me.顯示CH5ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.顯示CH5ToolStripMenuItem.Text = "顯示CH5"
        '
        '顯示CH6ToolStripMenuItem
        '
        Me.顯示CH6ToolStripMenuItem.Checked = True
        Me.顯示CH6ToolStripMenuItem.CheckOnClick = True
        Me.顯示CH6ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.顯示CH6ToolStripMenuItem.Name = "顯示CH6ToolStripMenuItem"
        Me.顯示CH6ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.顯示CH6ToolStripMenuItem.Text = "顯示CH6"
        '
        '設定SToolStripMenuItem
        '
        Me.設定SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.量測抬頭及單位設定ToolStripMenuItem, Me.曲線顏色線條樣式ToolStripMenuItem, Me.曲線背景顏色設定ToolStripMenuItem, Me.曲線顯示刻度設定ToolStripMenuItem, Me.ToolStripSeparator4, Me.曲線標題ToolStripMenuItem, Me.鼠標追蹤設定ToolStripMenuItem})
        Me.設定SToolStripMenuItem.Name = "設定SToolStripMenuItem"
        Me.設定SToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.設定SToolStripMenuItem.Text = "設定(&S)"
        '
        '量測抬頭及單位設定ToolStripMenuItem
        '
        Me.量測抬頭及單位設定ToolStripMenuItem.Name = "量測抬頭及單位設定ToolStripMenuItem"
        Me.量測抬頭及單位設定ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.量測抬頭及單位設定ToolStripMenuItem.Text = "量測抬頭及單位設定"
        '
        '曲線顏色線條樣式ToolStripMenuItem
        '
        Me.曲線顏色線條樣式ToolStripMenuItem.Name = "曲線顏色線條樣式ToolStripMenuItem"
        Me.曲線顏色線條樣式ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.曲線顏色線條樣式ToolStripMenuItem.Text = "曲線顏色/線條樣式"
        '
        '曲線背景顏色設定ToolStripMenuItem
        '
        Me.曲線背景顏色設定ToolStripMenuItem.Name = "曲線背景顏色設定ToolStripMenuItem"
        Me.曲線背景顏色設定ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.曲線背景顏色設定ToolStripMenuItem.Text = "曲線背景顏色設定"
        '
        '曲線顯示刻度設定ToolStripMenuItem
        '
        Me.曲線顯示刻度設定ToolStripMenuItem.Name = "曲線顯示刻度設定ToolStripMenuItem"
        Me.曲線顯示刻度設定ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.曲線顯示刻度設定ToolStripMenuItem.Text = "曲線顯示刻度設定"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(179, 6)
        '
        '曲線標題ToolStripMenuItem
        '
        Me.曲線標題ToolStripMenuItem.Name = "曲線標題ToolStripMenuItem"
        Me.曲線標題ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.曲線標題ToolStripMenuItem.Text = "曲線標題輸入"
        '
        '鼠標追蹤設定ToolStripMenuItem
        '
        Me.鼠標追蹤設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.固定時間間隔ToolStripMenuItem, Me.動態時間間隔較慢ToolStripMenuItem})
        Me.鼠標追蹤設定ToolStripMenuItem.Name = "鼠標追蹤設定ToolStripMenuItem"
        Me.鼠標追蹤設定ToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.鼠標追蹤設定ToolStripMenuItem.Text = "鼠標追蹤設定"
        '
        '固定時間間隔ToolStripMenuItem
        '
        Me.固定時間間隔ToolStripMenuItem.Checked = True
        Me.固定時間間隔ToolStripMenuItem.CheckOnClick = True
        Me.固定時間間隔ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.固定時間間隔ToolStripMenuItem.Name = "固定時間間隔ToolStripMenuItem"
        Me.固定時間間隔ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.固定時間間隔ToolStripMenuItem.Text = "固定時間間隔"
        '
        '動態時間間隔較慢ToolStripMenuItem
        '
        Me.動態時間間隔較慢ToolStripMenuItem.CheckOnClick = True
        Me.動態時間間隔較慢ToolStripMenuItem.Name = "動態時間間隔較慢ToolStripMenuItem"
        Me.動態時間間隔較慢ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.動態時間間隔較慢ToolStripMenuItem.Text = "動態時間間隔(較慢)"
        '
        '說明ToolStripMenuItem
        '
        Me.說明ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.關於ToolStripMenuItem})
        Me.說明ToolStripMenuItem.Name = "說明ToolStripMenuItem"
        Me.說明ToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.說明ToolStripMenuItem.Text = "說明(&H)"
        '
        '關於ToolStripMenuItem
        '
        Me.關於ToolStripMenuItem.Name = "關於ToolStripMenuItem"
        Me.關於ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.關於ToolStripMenuItem.Text = "關於"
        '
        '語言LToolStripMenuItem
        '
        Me.語言LToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.繁體中文ToolStripMenuItem, Me.简体中文ToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.語言LToolStripMenuItem.Enabled = False
        Me.語言LToolStripMenuItem.Name = "語言LToolStripMenuItem"
        Me.語言LToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.語言LToolStripMenuItem.Text = "語言(&L)"
        Me.語言LToolStripMenuItem.Visible = False
        '
        '繁體中文ToolStripMenuItem
        '
        Me.繁體中文ToolStripMenuItem.Checked = True
        Me.繁體中文ToolStripMenuItem.CheckOnClick = True
        Me.繁體中文ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.繁體中文ToolStripMenuItem.Name = "繁體中文ToolStripMenuItem"
        Me.繁體中文ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.繁體中文ToolStripMenuItem.Text = "繁體中文"
        '
        '简体中文ToolStripMenuItem
        '
        Me.简体中文ToolStripMenuItem.CheckOnClick = True
        Me.简体中文ToolStripMenuItem.Name = "简体中文ToolStripMenuItem"
        Me.简体中文ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.简体中文ToolStripMenuItem.Text = "简体中文"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.CheckOnClick = True
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'ListBoxFilenames
        '
        Me.ListBoxFilenames.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ListBoxFilenames.FormattingEnabled = True
        Me.ListBoxFilenames.HorizontalScrollbar = True
        Me.ListBoxFilenames.Location = New System.Drawing.Point(244, 56)
        Me.ListBoxFilenames.Name = "ListBoxFilenames"
        Me.ListBoxFilenames.Size = New System.Drawing.Size(378, 498)
        Me.ListBoxFilenames.TabIndex = 5
        '
        'ButtonDEL
        '
        Me.ButtonDEL.Location = New System.Drawing.Point(161, 13)
        Me.ButtonDEL.Name = "ButtonDEL"
        Me.ButtonDEL.Size = New System.Drawing.Size(106, 37)
        Me.ButtonDEL.TabIndex = 9
        Me.ButtonDEL.Text = "刪除檔案"
        Me.ButtonDEL.UseVisualStyleBackColor = True
        Me.ButtonDEL.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TextBoxPageTotal)
        Me.Panel2.Controls.Add(Me.TextBoxPage)
        Me.Panel2.Controls.Add(Me.ComboBoxMeter)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Location = New System.Drawing.Point(8, 438)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 196)
        Me.Panel2.TabIndex = 0
        '
        'TextBoxPageTotal
        '
        Me.TextBoxPageTotal.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBoxPageTotal.Location = New System.Drawing.Point(81, 137)
        Me.TextBoxPageTotal.Name = "TextBoxPageTotal"
        Me.TextBoxPageTotal.ReadOnly = True
        Me.TextBoxPageTotal.Size = New System.Drawing.Size(62, 30)
        Me.TextBoxPageTotal.TabIndex = 2
        '
        'TextBoxPage
        '
        Me.TextBoxPage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxPage.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBoxPage.Location = New System.Drawing.Point(81, 95)
        Me.TextBoxPage.Name = "TextBoxPage"
        Me.TextBoxPage.ReadOnly = True
        Me.TextBoxPage.Size = New System.Drawing.Size(62, 23)
        Me.TextBoxPage.TabIndex = 2
        Me.TextBoxPage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBoxMeter
        '
        Me.ComboBoxMeter.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ComboBoxMeter.FormattingEnabled = True
        Me.ComboBoxMeter.Items.AddRange(New Object() {"自動", "1時", "2時", "4時", "8時", "1天", "1週", "1月", "自訂"})
        Me.ComboBoxMeter.Location = New System.Drawing.Point(81, 46)
        Me.ComboBoxMeter.Name = "ComboBoxMeter"
        Me.ComboBoxMeter.Size = New System.Drawing.Size(104, 27)
        Me.ComboBoxMeter.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(149, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "頁"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.Location = New System.Drawing.Point(149, 142)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "頁"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "總共"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "顯示頁碼"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "顯示刻度"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(199, 32)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "顯示刻度"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.CausesValidation = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(759, 571)
        Me.DataGridView1.TabIndex = 8
        '
        'ButtonPrev
        '
        Me.ButtonPrev.Location = New System.Drawing.Point(348, 540)
        Me.ButtonPrev.Name = "ButtonPrev"
        Me.ButtonPrev.Size = New System.Drawing.Size(44, 35)
        Me.ButtonPrev.TabIndex = 7
        Me.ButtonPrev.Text = "<"
        Me.ButtonPrev.UseVisualStyleBackColor = True
        '
        'ButtonNext
        '
        Me.ButtonNext.Location = New System.Drawing.Point(398, 540)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(44, 35)
        Me.ButtonNext.TabIndex = 7
        Me.ButtonNext.Text = ">"
        Me.ButtonNext.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = System.Drawing.Color.White
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(214, 27)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(773, 607)
        Me.TabControl2.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.LabelWait)
        Me.TabPage1.Controls.Add(Me.ButtonTop)
        Me.TabPage1.Controls.Add(Me.ButtonPrev)
        Me.TabPage1.Controls.Add(Me.ButtonNext)
        Me.TabPage1.Controls.Add(Me.ButtonEnd)
        Me.TabPage1.Controls.Add(Me.TextBoxTitle)
        Me.TabPage1.Controls.Add(Me.ButtonSave)
        Me.TabPage1.Controls.Add(Me.ButtonPrint)
        Me.TabPage1.Controls.Add(Me.PictureBoxCover)
        Me.TabPage1.Controls.Add(Me.PictureBoxCurve)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(765, 577)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "曲線"
        '
        'LabelWait
        '
        Me.LabelWait.BackColor = System.Drawing.Color.Gold
        Me.LabelWait.Font = New System.Drawing.Font("新細明體", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelWait.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabelWait.Location = New System.Drawing.Point(0, -3)
        Me.LabelWait.Name = "LabelWait"
        Me.LabelWait.Size = New System.Drawing.Size(769, 580)
        Me.LabelWait.TabIndex = 30
        Me.LabelWait.Text = "資料讀取中..."
        Me.LabelWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelWait.Visible = False
        '
        'ButtonTop
        '
        Me.ButtonTop.Location = New System.Drawing.Point(298, 540)
        Me.ButtonTop.Name = "ButtonTop"
        Me.ButtonTop.Size = New System.Drawing.Size(44, 35)
        Me.ButtonTop.TabIndex = 7
        Me.ButtonTop.Text = "|<"
        Me.ButtonTop.UseVisualStyleBackColor = True
        '
        'ButtonEnd
        '
        Me.ButtonEnd.Location = New System.Drawing.Point(448, 540)
        Me.ButtonEnd.Name = "ButtonEnd"
        Me.ButtonEnd.Size = New System.Drawing.Size(44, 35)
        Me.ButtonEnd.TabIndex = 7
        Me.ButtonEnd.Text = ">|"
        Me.ButtonEnd.UseVisualStyleBackColor = True
        '
        'TextBoxTitle
        '
        Me.TextBoxTitle.Location = New System.Drawing.Point(686, 3)
        Me.TextBoxTitle.Name = "TextBoxTitle"
        Me.TextBoxTitle.Size = New System.Drawing.Size(79, 27)
        Me.TextBoxTitle.TabIndex = 10
        Me.TextBoxTitle.Visible = False
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(103, 540)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(78, 31)
        Me.ButtonSave.TabIndex = 9
        Me.ButtonSave.Text = "儲存"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(19, 540)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(78, 31)
        Me.ButtonPrint.TabIndex = 9
        Me.ButtonPrint.Text = "列印"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'PictureBoxCover
        '
        Me.PictureBoxCover.Cursor = System.Windows.Forms.Cursors.Cross
        Me.PictureBoxCover.Location = New System.Drawing.Point(3, 3)
        Me.PictureBoxCover.Name = "PictureBoxCover"
        Me.PictureBoxCover.Size = New System.Drawing.Size(745, 528)
        Me.PictureBoxCover.TabIndex = 0
        Me.PictureBoxCover.TabStop = False
        '
        'PictureBoxCurve
        '
        Me.PictureBoxCurve.Cursor = System.Windows.Forms.Cursors.Cross
        Me.PictureBoxCurve.Location = New System.Drawing.Point(3, 6)
        Me.PictureBoxCurve.Name = "PictureBoxCurve"
        Me.PictureBoxCurve.Size = New System.Drawing.Size(745, 528)
        Me.PictureBoxCurve.TabIndex = 0
        Me.PictureBoxCurve.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(765, 577)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "資料"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.ListBox1)
        Me.TabPage3.Controls.Add(Me.ListBoxFilenames)
        Me.TabPage3.Controls.Add(Me.LabelFilecount)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.btnDN)
        Me.TabPage3.Controls.Add(Me.btnUP)
        Me.TabPage3.Controls.Add(Me.btnDEL)
        Me.TabPage3.Controls.Add(Me.ButtonListCLR)
        Me.TabPage3.Controls.Add(Me.btnDir)
        Me.TabPage3.Controls.Add(Me.ButtonBrowse)
        Me.TabPage3.Controls.Add(Me.ButtonDEL)
        Me.TabPage3.Controls.Add(Me.ButtonExport)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(765, 577)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "連結檔案"
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(14, 56)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(231, 498)
        Me.ListBox1.TabIndex = 5
        '
        'LabelFilecount
        '
        Me.LabelFilecount.AutoSize = True
        Me.LabelFilecount.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelFilecount.Location = New System.Drawing.Point(712, 19)
        Me.LabelFilecount.Name = "LabelFilecount"
        Me.LabelFilecount.Size = New System.Drawing.Size(20, 21)
        Me.LabelFilecount.TabIndex = 11
        Me.LabelFilecount.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label18.Location = New System.Drawing.Point(549, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(157, 21)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "連結檔案數量："
        '
        'btnDN
        '
        Me.btnDN.Location = New System.Drawing.Point(628, 359)
        Me.btnDN.Name = "btnDN"
        Me.btnDN.Size = New System.Drawing.Size(134, 37)
        Me.btnDN.TabIndex = 10
        Me.btnDN.Text = "↓"
        Me.btnDN.UseVisualStyleBackColor = True
        '
        'btnUP
        '
        Me.btnUP.Location = New System.Drawing.Point(628, 311)
        Me.btnUP.Name = "btnUP"
        Me.btnUP.Size = New System.Drawing.Size(134, 37)
        Me.btnUP.TabIndex = 10
        Me.btnUP.Text = "↑"
        Me.btnUP.UseVisualStyleBackColor = True
        '
        'btnDEL
        '
        Me.btnDEL.Location = New System.Drawing.Point(628, 255)
        Me.btnDEL.Name = "btnDEL"
        Me.btnDEL.Size = New System.Drawing.Size(134, 37)
        Me.btnDEL.TabIndex = 10
        Me.btnDEL.Text = "移除"
        Me.btnDEL.UseVisualStyleBackColor = True
        '
        'ButtonListCLR
        '
        Me.ButtonListCLR.Location = New System.Drawing.Point(628, 212)
        Me.ButtonListCLR.Name = "ButtonListCLR"
        Me.ButtonListCLR.Size = New System.Drawing.Size(134, 37)
        Me.ButtonListCLR.TabIndex = 10
        Me.ButtonListCLR.Text = "清空"
        Me.ButtonListCLR.UseVisualStyleBackColor = True
        '
        'btnDir
        '
        Me.btnDir.Location = New System.Drawing.Point(628, 115)
        Me.btnDir.Name = "btnDir"
        Me.btnDir.Size = New System.Drawing.Size(134, 37)
        Me.btnDir.TabIndex = 10
        Me.btnDir.Text = "加入目錄"
        Me.btnDir.UseVisualStyleBackColor = True
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Location = New System.Drawing.Point(628, 156)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(134, 37)
        Me.ButtonBrowse.TabIndex = 10
        Me.ButtonBrowse.Text = "加入檔案"
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'ButtonExport
        '
        Me.ButtonExport.Image = My.Resources.Resources.data_sheet_48
        Me.ButtonExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonExport.Location = New System.Drawing.Point(628, 56)
        Me.ButtonExport.Name = "ButtonExport"
        Me.ButtonExport.Size = New System.Drawing.Size(134, 53)
        Me.ButtonExport.TabIndex = 3
        Me.ButtonExport.Text = "匯出檔案"
        Me.ButtonExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonExport.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LabelUnitCH4
        '
        Me.LabelUnitCH4.BackColor = System.Drawing.Color.White
        Me.LabelUnitCH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnitCH4.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelUnitCH4.Location = New System.Drawing.Point(155, 174)
        Me.LabelUnitCH4.Name = "LabelUnitCH4"
        Me.LabelUnitCH4.Size = New System.Drawing.Size(57, 38)
        Me.LabelUnitCH4.TabIndex = 22
        Me.LabelUnitCH4.Text = "%RH"
        Me.LabelUnitCH4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabeltitleCH4
        '
        Me.LabeltitleCH4.BackColor = System.Drawing.Color.White
        Me.LabeltitleCH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabeltitleCH4.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabeltitleCH4.Location = New System.Drawing.Point(5, 174)
        Me.LabeltitleCH4.Name = "LabeltitleCH4"
        Me.LabeltitleCH4.Size = New System.Drawing.Size(43, 38)
        Me.LabeltitleCH4.TabIndex = 19
        Me.LabeltitleCH4.Text = "CH4"
        Me.LabeltitleCH4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUnitCH3
        '
        Me.LabelUnitCH3.BackColor = System.Drawing.Color.White
        Me.LabelUnitCH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnitCH3.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelUnitCH3.Location = New System.Drawing.Point(155, 134)
        Me.LabelUnitCH3.Name = "LabelUnitCH3"
        Me.LabelUnitCH3.Size = New System.Drawing.Size(57, 38)
        Me.LabelUnitCH3.TabIndex = 21
        Me.LabelUnitCH3.Text = "%RH"
        Me.LabelUnitCH3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabeltitleCH3
        '
        Me.LabeltitleCH3.BackColor = System.Drawing.Color.White
        Me.LabeltitleCH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabeltitleCH3.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabeltitleCH3.Location = New System.Drawing.Point(5, 134)
        Me.LabeltitleCH3.Name = "LabeltitleCH3"
        Me.LabeltitleCH3.Size = New System.Drawing.Size(43, 38)
        Me.LabeltitleCH3.TabIndex = 20
        Me.LabeltitleCH3.Text = "CH3"
        Me.LabeltitleCH3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabeltitleCH2
        '
        Me.LabeltitleCH2.BackColor = System.Drawing.Color.White
        Me.LabeltitleCH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabeltitleCH2.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabeltitleCH2.Location = New System.Drawing.Point(5, 94)
        Me.LabeltitleCH2.Name = "LabeltitleCH2"
        Me.LabeltitleCH2.Size = New System.Drawing.Size(43, 38)
        Me.LabeltitleCH2.TabIndex = 24
        Me.LabeltitleCH2.Text = "CH2"
        Me.LabeltitleCH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUnitCH2
        '
        Me.LabelUnitCH2.BackColor = System.Drawing.Color.White
        Me.LabelUnitCH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnitCH2.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelUnitCH2.Location = New System.Drawing.Point(155, 94)
        Me.LabelUnitCH2.Name = "LabelUnitCH2"
        Me.LabelUnitCH2.Size = New System.Drawing.Size(57, 38)
        Me.LabelUnitCH2.TabIndex = 23
        Me.LabelUnitCH2.Text = "℃"
        Me.LabelUnitCH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabeltitleCH1
        '
        Me.LabeltitleCH1.BackColor = System.Drawing.Color.White
        Me.LabeltitleCH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabeltitleCH1.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabeltitleCH1.Location = New System.Drawing.Point(5, 54)
        Me.LabeltitleCH1.Name = "LabeltitleCH1"
        Me.LabeltitleCH1.Size = New System.Drawing.Size(43, 38)
        Me.LabeltitleCH1.TabIndex = 18
        Me.LabeltitleCH1.Text = "CH1"
        Me.LabeltitleCH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUnitCH1
        '
        Me.LabelUnitCH1.BackColor = System.Drawing.Color.White
        Me.LabelUnitCH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnitCH1.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelUnitCH1.Location = New System.Drawing.Point(155, 54)
        Me.LabelUnitCH1.Name = "LabelUnitCH1"
        Me.LabelUnitCH1.Size = New System.Drawing.Size(57, 38)
        Me.LabelUnitCH1.TabIndex = 14
        Me.LabelUnitCH1.Text = "℃"
        Me.LabelUnitCH1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH4Value
        '
        Me.LabelCH4Value.BackColor = System.Drawing.Color.White
        Me.LabelCH4Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH4Value.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelCH4Value.ForeColor = System.Drawing.Color.Cyan
        Me.LabelCH4Value.Location = New System.Drawing.Point(48, 174)
        Me.LabelCH4Value.Name = "LabelCH4Value"
        Me.LabelCH4Value.Size = New System.Drawing.Size(107, 38)
        Me.LabelCH4Value.TabIndex = 25
        Me.LabelCH4Value.Text = "----"
        Me.LabelCH4Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH2Value
        '
        Me.LabelCH2Value.BackColor = System.Drawing.Color.White
        Me.LabelCH2Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH2Value.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelCH2Value.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelCH2Value.Location = New System.Drawing.Point(48, 94)
        Me.LabelCH2Value.Name = "LabelCH2Value"
        Me.LabelCH2Value.Size = New System.Drawing.Size(107, 38)
        Me.LabelCH2Value.TabIndex = 26
        Me.LabelCH2Value.Text = "----"
        Me.LabelCH2Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH3Value
        '
        Me.LabelCH3Value.BackColor = System.Drawing.Color.White
        Me.LabelCH3Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH3Value.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelCH3Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelCH3Value.Location = New System.Drawing.Point(48, 134)
        Me.LabelCH3Value.Name = "LabelCH3Value"
        Me.LabelCH3Value.Size = New System.Drawing.Size(107, 38)
        Me.LabelCH3Value.TabIndex = 27
        Me.LabelCH3Value.Text = "----"
        Me.LabelCH3Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH1Value
        '
        Me.LabelCH1Value.BackColor = System.Drawing.Color.White
        Me.LabelCH1Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH1Value.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelCH1Value.ForeColor = System.Drawing.Color.Red
        Me.LabelCH1Value.Location = New System.Drawing.Point(48, 54)
        Me.LabelCH1Value.Name = "LabelCH1Value"
        Me.LabelCH1Value.Size = New System.Drawing.Size(107, 38)
        Me.LabelCH1Value.TabIndex = 28
        Me.LabelCH1Value.Text = "----"
        Me.LabelCH1Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTime
        '
        Me.LabelTime.BackColor = System.Drawing.Color.White
        Me.LabelTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTime.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelTime.Location = New System.Drawing.Point(8, 386)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(200, 38)
        Me.LabelTime.TabIndex = 12
        Me.LabelTime.Text = "--:--:--"
        Me.LabelTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDate
        '
        Me.LabelDate.BackColor = System.Drawing.Color.White
        Me.LabelDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDate.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelDate.Location = New System.Drawing.Point(8, 346)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(200, 40)
        Me.LabelDate.TabIndex = 17
        Me.LabelDate.Text = "----/--/--"
        Me.LabelDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 319)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 27)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "日期/時間"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTitleName
        '
        Me.LabelTitleName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTitleName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTitleName.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelTitleName.Location = New System.Drawing.Point(5, 27)
        Me.LabelTitleName.Name = "LabelTitleName"
        Me.LabelTitleName.Size = New System.Drawing.Size(43, 27)
        Me.LabelTitleName.TabIndex = 15
        Me.LabelTitleName.Text = "名稱"
        Me.LabelTitleName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTitleValue
        '
        Me.LabelTitleValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTitleValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTitleValue.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelTitleValue.Location = New System.Drawing.Point(48, 27)
        Me.LabelTitleValue.Name = "LabelTitleValue"
        Me.LabelTitleValue.Size = New System.Drawing.Size(107, 27)
        Me.LabelTitleValue.TabIndex = 13
        Me.LabelTitleValue.Text = "量測值"
        Me.LabelTitleValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 649)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(999, 29)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 29
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.DarkRed
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(143, 24)
        Me.ToolStripStatusLabel1.Text = "目前無曲線資料"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(240, 23)
        Me.ToolStripProgressBar1.Visible = False
        '
        'LabelCH5Value
        '
        Me.LabelCH5Value.BackColor = System.Drawing.Color.White
        Me.LabelCH5Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH5Value.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelCH5Value.ForeColor = System.Drawing.Color.Blue
        Me.LabelCH5Value.Location = New System.Drawing.Point(48, 214)
        Me.LabelCH5Value.Name = "LabelCH5Value"
        Me.LabelCH5Value.Size = New System.Drawing.Size(107, 38)
        Me.LabelCH5Value.TabIndex = 27
        Me.LabelCH5Value.Text = "----"
        Me.LabelCH5Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCH6Value
        '
        Me.LabelCH6Value.BackColor = System.Drawing.Color.White
        Me.LabelCH6Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCH6Value.Font = New System.Drawing.Font("新細明體", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelCH6Value.ForeColor = System.Drawing.Color.Cyan
        Me.LabelCH6Value.Location = New System.Drawing.Point(48, 254)
        Me.LabelCH6Value.Name = "LabelCH6Value"
        Me.LabelCH6Value.Size = New System.Drawing.Size(107, 38)
        Me.LabelCH6Value.TabIndex = 25
        Me.LabelCH6Value.Text = "----"
        Me.LabelCH6Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTitleCH5
        '
        Me.LabelTitleCH5.BackColor = System.Drawing.Color.White
        Me.LabelTitleCH5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTitleCH5.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelTitleCH5.Location = New System.Drawing.Point(5, 214)
        Me.LabelTitleCH5.Name = "LabelTitleCH5"
        Me.LabelTitleCH5.Size = New System.Drawing.Size(43, 38)
        Me.LabelTitleCH5.TabIndex = 20
        Me.LabelTitleCH5.Text = "CH5"
        Me.LabelTitleCH5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUnitCH5
        '
        Me.LabelUnitCH5.BackColor = System.Drawing.Color.White
        Me.LabelUnitCH5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnitCH5.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelUnitCH5.Location = New System.Drawing.Point(155, 214)
        Me.LabelUnitCH5.Name = "LabelUnitCH5"
        Me.LabelUnitCH5.Size = New System.Drawing.Size(57, 38)
        Me.LabelUnitCH5.TabIndex = 21
        Me.LabelUnitCH5.Text = "%RH"
        Me.LabelUnitCH5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTitleCH6
        '
        Me.LabelTitleCH6.BackColor = System.Drawing.Color.White
        Me.LabelTitleCH6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTitleCH6.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelTitleCH6.Location = New System.Drawing.Point(5, 254)
        Me.LabelTitleCH6.Name = "LabelTitleCH6"
        Me.LabelTitleCH6.Size = New System.Drawing.Size(43, 38)
        Me.LabelTitleCH6.TabIndex = 19
        Me.LabelTitleCH6.Text = "CH6"
        Me.LabelTitleCH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUnitCH6
        '
        Me.LabelUnitCH6.BackColor = System.Drawing.Color.White
        Me.LabelUnitCH6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnitCH6.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.LabelUnitCH6.Location = New System.Drawing.Point(155, 254)
        Me.LabelUnitCH6.Name = "LabelUnitCH6"
        Me.LabelUnitCH6.Size = New System.Drawing.Size(57, 38)
        Me.LabelUnitCH6.TabIndex = 22
        Me.LabelUnitCH6.Text = "%RH"
        Me.LabelUnitCH6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(155, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 27)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "單位"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(999, 678)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.LabelUnitCH6)
        Me.Controls.Add(Me.LabelUnitCH4)
        Me.Controls.Add(Me.LabelTitleCH6)
        Me.Controls.Add(Me.LabeltitleCH4)
        Me.Controls.Add(Me.LabelUnitCH5)
        Me.Controls.Add(Me.LabelUnitCH3)
        Me.Controls.Add(Me.LabelTitleCH5)
        Me.Controls.Add(Me.LabeltitleCH3)
        Me.Controls.Add(Me.LabeltitleCH2)
        Me.Controls.Add(Me.LabelUnitCH2)
        Me.Controls.Add(Me.LabeltitleCH1)
        Me.Controls.Add(Me.LabelUnitCH1)
        Me.Controls.Add(Me.LabelCH6Value)
        Me.Controls.Add(Me.LabelCH4Value)
        Me.Controls.Add(Me.LabelCH2Value)
        Me.Controls.Add(Me.LabelCH5Value)
        Me.Controls.Add(Me.LabelCH3Value)
        Me.Controls.Add(Me.LabelCH1Value)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.LabelDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LabelTitleName)
        Me.Controls.Add(Me.LabelTitleValue)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "THView"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBoxCover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCurve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
