Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: 下列过程是 Windows 窗体设计器所必需的
    'Windows 窗体设计器可以修改它。
    '使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbxTextToHZZY = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxTextFind = New System.Windows.Forms.CheckBox()
        Me.txtTextFind2 = New System.Windows.Forms.TextBox()
        Me.txtTextFind1 = New System.Windows.Forms.TextBox()
        Me.cbxTextToKana = New System.Windows.Forms.CheckBox()
        Me.rbTextTXT = New System.Windows.Forms.RadioButton()
        Me.btnTextChange = New System.Windows.Forms.Button()
        Me.cbxTextToRome = New System.Windows.Forms.CheckBox()
        Me.rbTextLRC = New System.Windows.Forms.RadioButton()
        Me.btnTextSave = New System.Windows.Forms.Button()
        Me.txtTextPath = New System.Windows.Forms.TextBox()
        Me.btnTextOpen = New System.Windows.Forms.Button()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lstText1 = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lstText2 = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbxTextEmpty = New System.Windows.Forms.CheckBox()
        Me.cbxTextWord = New System.Windows.Forms.CheckBox()
        Me.cbxTextTG = New System.Windows.Forms.CheckBox()
        Me.cbxTextText = New System.Windows.Forms.CheckBox()
        Me.cbxTextTime = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbxTextSeparate = New System.Windows.Forms.CheckBox()
        Me.rbTextDel0 = New System.Windows.Forms.RadioButton()
        Me.cmbTextDel2 = New System.Windows.Forms.ComboBox()
        Me.rbTextDel2 = New System.Windows.Forms.RadioButton()
        Me.rbTextDel1 = New System.Windows.Forms.RadioButton()
        Me.cmbTextDel1 = New System.Windows.Forms.ComboBox()
        Me.rtxtText = New System.Windows.Forms.RichTextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.spcKana = New System.Windows.Forms.SplitContainer()
        Me.lstKana1 = New System.Windows.Forms.ListBox()
        Me.lstKana2 = New System.Windows.Forms.ListBox()
        Me.cbxKanaToRome = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.rbKana0 = New System.Windows.Forms.RadioButton()
        Me.rbKana2 = New System.Windows.Forms.RadioButton()
        Me.rbKana1 = New System.Windows.Forms.RadioButton()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.rbHorn0 = New System.Windows.Forms.RadioButton()
        Me.rbHorn2 = New System.Windows.Forms.RadioButton()
        Me.rbHorn1 = New System.Windows.Forms.RadioButton()
        Me.btnKanaChange = New System.Windows.Forms.Button()
        Me.rbKanaTXT = New System.Windows.Forms.RadioButton()
        Me.rbKanaLRC = New System.Windows.Forms.RadioButton()
        Me.btnKanaSave = New System.Windows.Forms.Button()
        Me.txtKanaPath = New System.Windows.Forms.TextBox()
        Me.btnKanaOpen = New System.Windows.Forms.Button()
        Me.rtxtKanaText = New System.Windows.Forms.RichTextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cbxRome2 = New System.Windows.Forms.CheckBox()
        Me.cbxRome1 = New System.Windows.Forms.CheckBox()
        Me.spcRome = New System.Windows.Forms.SplitContainer()
        Me.lstRome1 = New System.Windows.Forms.ListBox()
        Me.lstRome2 = New System.Windows.Forms.ListBox()
        Me.btnRomeChange = New System.Windows.Forms.Button()
        Me.btnRomeDel = New System.Windows.Forms.Button()
        Me.rbRomeTXT = New System.Windows.Forms.RadioButton()
        Me.rbRomeLRC = New System.Windows.Forms.RadioButton()
        Me.btnRomeSave = New System.Windows.Forms.Button()
        Me.txtRomePath = New System.Windows.Forms.TextBox()
        Me.btnRomeOpen = New System.Windows.Forms.Button()
        Me.rtxtRome = New System.Windows.Forms.RichTextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cbxAllmodText = New System.Windows.Forms.CheckBox()
        Me.cbxAllmodKana = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbxAllEmpty = New System.Windows.Forms.CheckBox()
        Me.cbxAllWord = New System.Windows.Forms.CheckBox()
        Me.cbxAllTG = New System.Windows.Forms.CheckBox()
        Me.cbxAllText = New System.Windows.Forms.CheckBox()
        Me.cbxAllTime = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cbxAllSeparate = New System.Windows.Forms.CheckBox()
        Me.rbAllDel0 = New System.Windows.Forms.RadioButton()
        Me.cmbAllDel2 = New System.Windows.Forms.ComboBox()
        Me.rbAllDel2 = New System.Windows.Forms.RadioButton()
        Me.rbAllDel1 = New System.Windows.Forms.RadioButton()
        Me.cmbAllDel1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.rbAllKana0 = New System.Windows.Forms.RadioButton()
        Me.rbAllKana2 = New System.Windows.Forms.RadioButton()
        Me.rbAllKana1 = New System.Windows.Forms.RadioButton()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.rbAllHorn0 = New System.Windows.Forms.RadioButton()
        Me.rbAllHorn2 = New System.Windows.Forms.RadioButton()
        Me.rbAllHorn1 = New System.Windows.Forms.RadioButton()
        Me.cbxAllmodRome = New System.Windows.Forms.CheckBox()
        Me.btnAllChangeMod = New System.Windows.Forms.Button()
        Me.btnAllOpenMod = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbxAllFind = New System.Windows.Forms.CheckBox()
        Me.txtAllFind2 = New System.Windows.Forms.TextBox()
        Me.txtAllFind1 = New System.Windows.Forms.TextBox()
        Me.btnAllListClear = New System.Windows.Forms.Button()
        Me.btnAllChange = New System.Windows.Forms.Button()
        Me.cmsChange = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmsChangeFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmsRenameFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAllListOut = New System.Windows.Forms.Button()
        Me.btnAllFileOpen = New System.Windows.Forms.Button()
        Me.cmsOpen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmOpenAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOpenClamp = New System.Windows.Forms.ToolStripMenuItem()
        Me.lstAllFile = New System.Windows.Forms.ListBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cbxAllRome2 = New System.Windows.Forms.CheckBox()
        Me.cbxAllRome1 = New System.Windows.Forms.CheckBox()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PicZYHelp = New System.Windows.Forms.PictureBox()
        Me.BtnHZZYrevise = New System.Windows.Forms.Button()
        Me.labZYInfo = New System.Windows.Forms.Label()
        Me.cbxZYSOS = New System.Windows.Forms.CheckBox()
        Me.cbxZYAuto = New System.Windows.Forms.CheckBox()
        Me.rbZYTXT = New System.Windows.Forms.RadioButton()
        Me.rbZYLRC = New System.Windows.Forms.RadioButton()
        Me.btnZYsave = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lstZY3 = New System.Windows.Forms.ListBox()
        Me.btnZYAuto = New System.Windows.Forms.Button()
        Me.btnZYReset = New System.Windows.Forms.Button()
        Me.btnZYEnter = New System.Windows.Forms.Button()
        Me.txtZY2 = New System.Windows.Forms.TextBox()
        Me.txtZY1 = New System.Windows.Forms.TextBox()
        Me.rtxtZYtext = New System.Windows.Forms.RichTextBox()
        Me.lstZY2 = New System.Windows.Forms.ListBox()
        Me.txtZYpath = New System.Windows.Forms.TextBox()
        Me.btnZYopen = New System.Windows.Forms.Button()
        Me.lstZY1 = New System.Windows.Forms.ListBox()
        Me.cbxZYAutoAdd = New System.Windows.Forms.CheckBox()
        Me.cbxZYflag = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cmbZYflag2 = New System.Windows.Forms.ComboBox()
        Me.cmbZYflag1 = New System.Windows.Forms.ComboBox()
        Me.rbZYflag1 = New System.Windows.Forms.RadioButton()
        Me.rbZYflag2 = New System.Windows.Forms.RadioButton()
        Me.TabDebug = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lstDebugFilelist = New System.Windows.Forms.ListBox()
        Me.rbDebugOutputSearch = New System.Windows.Forms.RadioButton()
        Me.rbDebugPhonetic = New System.Windows.Forms.RadioButton()
        Me.rbDebugDataCheckSelf = New System.Windows.Forms.RadioButton()
        Me.rbDebugSuperfluousCheck = New System.Windows.Forms.RadioButton()
        Me.rbDebugGeneralAnalyse = New System.Windows.Forms.RadioButton()
        Me.rbDebugGeneralProduce = New System.Windows.Forms.RadioButton()
        Me.rbDebugWord = New System.Windows.Forms.RadioButton()
        Me.btnDebugListClear = New System.Windows.Forms.Button()
        Me.btnDebugAnalysis = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rbDebugAlphabet = New System.Windows.Forms.RadioButton()
        Me.btnDebugOpenFile = New System.Windows.Forms.Button()
        Me.txtDebugBasePath = New System.Windows.Forms.TextBox()
        Me.btnDebugOpenBase = New System.Windows.Forms.Button()
        Me.sfdlg = New System.Windows.Forms.SaveFileDialog()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.ofdlg = New System.Windows.Forms.OpenFileDialog()
        Me.ofdlgAll = New System.Windows.Forms.OpenFileDialog()
        Me.ttp = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrOpen = New System.Windows.Forms.Timer(Me.components)
        Me.sst = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.MD5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tslInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbr = New System.Windows.Forms.ToolStripProgressBar()
        Me.fbdAll = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnZYonekey = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.spcKana.Panel1.SuspendLayout()
        Me.spcKana.Panel2.SuspendLayout()
        Me.spcKana.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.spcRome.Panel1.SuspendLayout()
        Me.spcRome.Panel2.SuspendLayout()
        Me.spcRome.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabControl4.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.cmsChange.SuspendLayout()
        Me.cmsOpen.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PicZYHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.TabDebug.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.sst.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabDebug)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(492, 349)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(484, 324)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ＬＲＣ处理"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.cbxTextToHZZY)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cbxTextFind)
        Me.Panel1.Controls.Add(Me.txtTextFind2)
        Me.Panel1.Controls.Add(Me.txtTextFind1)
        Me.Panel1.Controls.Add(Me.cbxTextToKana)
        Me.Panel1.Controls.Add(Me.rbTextTXT)
        Me.Panel1.Controls.Add(Me.btnTextChange)
        Me.Panel1.Controls.Add(Me.cbxTextToRome)
        Me.Panel1.Controls.Add(Me.rbTextLRC)
        Me.Panel1.Controls.Add(Me.btnTextSave)
        Me.Panel1.Controls.Add(Me.txtTextPath)
        Me.Panel1.Controls.Add(Me.btnTextOpen)
        Me.Panel1.Controls.Add(Me.TabControl2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.rtxtText)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(484, 325)
        Me.Panel1.TabIndex = 10
        '
        'cbxTextToHZZY
        '
        Me.cbxTextToHZZY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxTextToHZZY.AutoSize = True
        Me.cbxTextToHZZY.Location = New System.Drawing.Point(8, 231)
        Me.cbxTextToHZZY.Name = "cbxTextToHZZY"
        Me.cbxTextToHZZY.Size = New System.Drawing.Size(117, 16)
        Me.cbxTextToHZZY.TabIndex = 3
        Me.cbxTextToHZZY.Text = "添加到汉字注音♫"
        Me.ttp.SetToolTip(Me.cbxTextToHZZY, "此项不与上面两个选项共存")
        Me.cbxTextToHZZY.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 274)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "替换"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 251)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "查找"
        '
        'cbxTextFind
        '
        Me.cbxTextFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxTextFind.AutoSize = True
        Me.cbxTextFind.Location = New System.Drawing.Point(93, 297)
        Me.cbxTextFind.Name = "cbxTextFind"
        Me.cbxTextFind.Size = New System.Drawing.Size(48, 16)
        Me.cbxTextFind.TabIndex = 6
        Me.cbxTextFind.Text = "替换"
        Me.cbxTextFind.UseVisualStyleBackColor = True
        '
        'txtTextFind2
        '
        Me.txtTextFind2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTextFind2.Enabled = False
        Me.txtTextFind2.Location = New System.Drawing.Point(43, 271)
        Me.txtTextFind2.Name = "txtTextFind2"
        Me.txtTextFind2.Size = New System.Drawing.Size(98, 21)
        Me.txtTextFind2.TabIndex = 5
        '
        'txtTextFind1
        '
        Me.txtTextFind1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTextFind1.Enabled = False
        Me.txtTextFind1.Location = New System.Drawing.Point(43, 248)
        Me.txtTextFind1.Name = "txtTextFind1"
        Me.txtTextFind1.Size = New System.Drawing.Size(98, 21)
        Me.txtTextFind1.TabIndex = 4
        '
        'cbxTextToKana
        '
        Me.cbxTextToKana.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxTextToKana.AutoSize = True
        Me.cbxTextToKana.Location = New System.Drawing.Point(8, 197)
        Me.cbxTextToKana.Name = "cbxTextToKana"
        Me.cbxTextToKana.Size = New System.Drawing.Size(120, 16)
        Me.cbxTextToKana.TabIndex = 1
        Me.cbxTextToKana.Text = "添加到仮名互转换"
        Me.cbxTextToKana.UseVisualStyleBackColor = True
        '
        'rbTextTXT
        '
        Me.rbTextTXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbTextTXT.AutoSize = True
        Me.rbTextTXT.Checked = True
        Me.rbTextTXT.Location = New System.Drawing.Point(160, 272)
        Me.rbTextTXT.Name = "rbTextTXT"
        Me.rbTextTXT.Size = New System.Drawing.Size(101, 16)
        Me.rbTextTXT.TabIndex = 8
        Me.rbTextTXT.TabStop = True
        Me.rbTextTXT.Text = "保存文件为TXT"
        Me.rbTextTXT.UseVisualStyleBackColor = True
        '
        'btnTextChange
        '
        Me.btnTextChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnTextChange.Location = New System.Drawing.Point(8, 294)
        Me.btnTextChange.Name = "btnTextChange"
        Me.btnTextChange.Size = New System.Drawing.Size(75, 23)
        Me.btnTextChange.TabIndex = 9
        Me.btnTextChange.Text = "转换"
        Me.btnTextChange.UseVisualStyleBackColor = True
        '
        'cbxTextToRome
        '
        Me.cbxTextToRome.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxTextToRome.AutoSize = True
        Me.cbxTextToRome.Location = New System.Drawing.Point(8, 214)
        Me.cbxTextToRome.Name = "cbxTextToRome"
        Me.cbxTextToRome.Size = New System.Drawing.Size(120, 16)
        Me.cbxTextToRome.TabIndex = 2
        Me.cbxTextToRome.Text = "添加到仮名转音标"
        Me.cbxTextToRome.UseVisualStyleBackColor = True
        '
        'rbTextLRC
        '
        Me.rbTextLRC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbTextLRC.AutoSize = True
        Me.rbTextLRC.Location = New System.Drawing.Point(160, 253)
        Me.rbTextLRC.Name = "rbTextLRC"
        Me.rbTextLRC.Size = New System.Drawing.Size(101, 16)
        Me.rbTextLRC.TabIndex = 7
        Me.rbTextLRC.Text = "保存文件为LRC"
        Me.rbTextLRC.UseVisualStyleBackColor = True
        '
        'btnTextSave
        '
        Me.btnTextSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTextSave.Location = New System.Drawing.Point(186, 294)
        Me.btnTextSave.Name = "btnTextSave"
        Me.btnTextSave.Size = New System.Drawing.Size(75, 23)
        Me.btnTextSave.TabIndex = 10
        Me.btnTextSave.Text = "保存文件"
        Me.btnTextSave.UseVisualStyleBackColor = True
        '
        'txtTextPath
        '
        Me.txtTextPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTextPath.Location = New System.Drawing.Point(7, 7)
        Me.txtTextPath.Name = "txtTextPath"
        Me.txtTextPath.ReadOnly = True
        Me.txtTextPath.Size = New System.Drawing.Size(379, 21)
        Me.txtTextPath.TabIndex = 0
        Me.txtTextPath.TabStop = False
        '
        'btnTextOpen
        '
        Me.btnTextOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTextOpen.Location = New System.Drawing.Point(393, 7)
        Me.btnTextOpen.Name = "btnTextOpen"
        Me.btnTextOpen.Size = New System.Drawing.Size(84, 23)
        Me.btnTextOpen.TabIndex = 0
        Me.btnTextOpen.Text = "打开"
        Me.btnTextOpen.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(147, 30)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(331, 218)
        Me.TabControl2.TabIndex = 12
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lstText1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(323, 193)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "转换前"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lstText1
        '
        Me.lstText1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstText1.FormattingEnabled = True
        Me.lstText1.ItemHeight = 12
        Me.lstText1.Items.AddRange(New Object() {"软件说明", "①本程序只能用于简单的日文歌词的仮名处理/转换", "②本程序不是翻译工具,且处理歌词限每行50个字符", "③支持同步歌词文件(*.lrc)以及文本文件(*.txt)", "④防乱码请使用编码ANSI的简体中文(GB2312)文本", "⑤ＬＲＣ处理:支持去时间标签与修正部分日本汉字", "⑥仮名互转换:支持平片仮名互转与半全角字符互转", "⑦仮名转音标:只支持将仮名转换为相应的罗马音标", "⑧批量转换:只支持上述三种模式之一进行批量转换", "⑨汉字注音:支持部分日本汉字进行注音或注音修正", "", "「仮名转音标」注意事项", "①无法转换汉字/字母/数字/部分字符", "②无法识别汉字与非标点字符(仮名除外),如:", "转换前:君の事だけ ", "转换后:no da ke", "请手动为该汉字/词组注音,并用「半角圆括号」括起来", "修正后", "转换前:君(きみ)の事(こと)だけ", "转换后:(ki mi) no (ko to) da ke", "③无法正确转换仮名は/ハ的发音ha/wa,如:", "转换前:今度(こんど) こそは いじをはらない", "转换后:(ko n do) ko so {wa} i ji wo {wa} ra na i", "请手动在发音为ha或以ha开头发音的词前打空格或回车", "修正后", "转换前:今度(こんど) こそは いじを はらない", "转换后:(ko n do) ko so {wa} i ji wo ha ra na i", "④转换后请手动整理歌词文本中的歌曲信息,如:", "歌名/专辑/歌手、作词/作曲/编曲、结尾语(終わる)等", "⑤有关「仮名转音标」后输出文本的格式的说明:", "半角圆括号""(""与"")""之间的罗马音标表示原文中的注音", "半角大括号""{""与""}""之间的罗马音标表示音便后的发音", "为避免出现音标混淆,将遵循一字一音的原则进行输出", "输出文本不保留汉字,而所有罗马音标都将用空格分隔", "", "「批量转换」注意事项", "㈠可同时进行上述「软件说明」中⑤/⑥/⑦项的处理", "㈡可单独进行「指定文本」的「替换」操作", "㈢进行「批量转换」时,⑦效果优先⑥,⑥优先⑤", "", "「汉字注音」操作事项", "①选择源文本:从列表中选择要操作的源文本", "②选定值:显示「选择源文本」中选定的文本", "③替换值:显示当前选定值经操作后的目标值", "④候选项:可供用户选择的目标值列表", "⑤注音:执行选定值替换操作,并刷新源文本", "⑥重置:使源文本恢复为导入时的状态", "⑦自动:对源文本中所有可替换项进行替换", "⑧默认注音:「自动」时全部替换候选为0的项", "⑨注音只有使用「半角圆括号」后才能被识别"})
        Me.lstText1.Location = New System.Drawing.Point(4, 5)
        Me.lstText1.Name = "lstText1"
        Me.lstText1.Size = New System.Drawing.Size(316, 184)
        Me.lstText1.TabIndex = 4
        Me.lstText1.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lstText2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(323, 193)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "转换后"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lstText2
        '
        Me.lstText2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstText2.FormattingEnabled = True
        Me.lstText2.ItemHeight = 12
        Me.lstText2.Items.AddRange(New Object() {"軟件説明", "①本程序只能用於簡単的日文歌詞的仮名処理/転換", "②本程序不是翻訳工具,且処理歌詞限毎行50个字符", "③支持同歩歌詞文件(*.lrc)以及文本文件(*.txt)", "④防乱码請使用編码ANSI的簡体中文(GB2312)文本", "⑤ＬＲＣ処理:支持去時間標僉与修正部分日本漢字", "⑥仮名互転換:支持平片仮名互転与半全角字符互転", "⑦仮名転音標:只支持将仮名転換為相応的羅馬音標", "⑧批量転換:只支持上述三種模式之一進行批量転換", "⑨漢字注音:支持部分日本漢字進行注音或注音修正", "", "「仮名転音標」注意事項", "①無法転換漢字/字母/数字/部分字符", "②無法識別漢字与非標点字符(仮名除外),如:", "転換前:君の事だけ ", "転換後:no da ke", "請手動為該漢字/詞組注音,並用「半角円括号」括起来", "修正後", "転換前:君(きみ)の事(こと)だけ", "転換後:(ki mi) no (ko to) da ke", "③無法正確転換仮名は/ハ的髪音ha/wa,如:", "転換前:今度(こんど) こそは いじをはらない", "転換後:(ko n do) ko so {wa} i ji wo {wa} ra na i", "請手動在髪音為ha或以ha開頭髪音的詞前打空格或廻車", "修正後", "転換前:今度(こんど) こそは いじを はらない", "転換後:(ko n do) ko so {wa} i ji wo ha ra na i", "④転換後請手動整理歌詞文本中的歌曲信息,如:", "歌名/専辑/歌手、作詞/作曲/編曲、結尾語(終わる)等", "⑤有関「仮名転音標」後输出文本的格式的説明:", "半角円括号""(""与"")""之間的羅馬音標表示原文中的注音", "半角大括号""{""与""}""之間的羅馬音標表示音便後的発音", "為避免出現音標混淆,将遵循一字一音的原則進行輸出", "输出文本不保留漢字,而所有羅馬音標都将用空格分隔", "", "「批量転換」注意事項", "㈠可同時進行上述「軟件説明」中⑤/⑥/⑦項的処理", "㈡可単独進行「指定文本」的「替換」操作", "㈢進行「批量転換」時,⑦効果優先⑥,⑥優先⑤", "", "「漢字注音」操作事項", "①選択源文本:从列表中選択要操作的源文本", "②選定値:显示「選択源文本」中選定的文本", "③替換値:显示当前選定値経操作後的目標値", "④候選項:可供用戸選択的目標値列表", "⑤注音:执行選定値替換操作,並刷新源文本", "⑥重置:使源文本恢复為導入時的状態", "⑦自動:対源文本中所有可替換項進行替換", "⑧黙認注音:「自動」時全部替換候選為0的項", "⑨注音只有使用「半角円括号」後才能被識別"})
        Me.lstText2.Location = New System.Drawing.Point(4, 5)
        Me.lstText2.Name = "lstText2"
        Me.lstText2.Size = New System.Drawing.Size(316, 184)
        Me.lstText2.TabIndex = 3
        Me.lstText2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbxTextEmpty)
        Me.GroupBox1.Controls.Add(Me.cbxTextWord)
        Me.GroupBox1.Controls.Add(Me.cbxTextTG)
        Me.GroupBox1.Controls.Add(Me.cbxTextText)
        Me.GroupBox1.Controls.Add(Me.cbxTextTime)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(125, 165)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "设置"
        '
        'cbxTextEmpty
        '
        Me.cbxTextEmpty.AutoSize = True
        Me.cbxTextEmpty.Checked = True
        Me.cbxTextEmpty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxTextEmpty.Location = New System.Drawing.Point(6, 28)
        Me.cbxTextEmpty.Name = "cbxTextEmpty"
        Me.cbxTextEmpty.Size = New System.Drawing.Size(96, 16)
        Me.cbxTextEmpty.TabIndex = 12
        Me.cbxTextEmpty.Text = "删除两端空白"
        Me.cbxTextEmpty.UseVisualStyleBackColor = True
        '
        'cbxTextWord
        '
        Me.cbxTextWord.AutoSize = True
        Me.cbxTextWord.Checked = True
        Me.cbxTextWord.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxTextWord.Location = New System.Drawing.Point(6, 76)
        Me.cbxTextWord.Name = "cbxTextWord"
        Me.cbxTextWord.Size = New System.Drawing.Size(96, 16)
        Me.cbxTextWord.TabIndex = 15
        Me.cbxTextWord.Text = "词组识别模式"
        Me.cbxTextWord.UseVisualStyleBackColor = True
        '
        'cbxTextTG
        '
        Me.cbxTextTG.AutoSize = True
        Me.cbxTextTG.Checked = True
        Me.cbxTextTG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxTextTG.Location = New System.Drawing.Point(6, 60)
        Me.cbxTextTG.Name = "cbxTextTG"
        Me.cbxTextTG.Size = New System.Drawing.Size(96, 16)
        Me.cbxTextTG.TabIndex = 14
        Me.cbxTextTG.Text = "使用默认汉字"
        Me.cbxTextTG.UseVisualStyleBackColor = True
        '
        'cbxTextText
        '
        Me.cbxTextText.AutoSize = True
        Me.cbxTextText.Checked = True
        Me.cbxTextText.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxTextText.Location = New System.Drawing.Point(6, 44)
        Me.cbxTextText.Name = "cbxTextText"
        Me.cbxTextText.Size = New System.Drawing.Size(96, 16)
        Me.cbxTextText.TabIndex = 13
        Me.cbxTextText.Text = "修正日本汉字"
        Me.cbxTextText.UseVisualStyleBackColor = True
        '
        'cbxTextTime
        '
        Me.cbxTextTime.AutoSize = True
        Me.cbxTextTime.Location = New System.Drawing.Point(6, 12)
        Me.cbxTextTime.Name = "cbxTextTime"
        Me.cbxTextTime.Size = New System.Drawing.Size(96, 16)
        Me.cbxTextTime.TabIndex = 11
        Me.cbxTextTime.Text = "去除时间标签"
        Me.cbxTextTime.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxTextSeparate)
        Me.GroupBox2.Controls.Add(Me.rbTextDel0)
        Me.GroupBox2.Controls.Add(Me.cmbTextDel2)
        Me.GroupBox2.Controls.Add(Me.rbTextDel2)
        Me.GroupBox2.Controls.Add(Me.rbTextDel1)
        Me.GroupBox2.Controls.Add(Me.cmbTextDel1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(113, 73)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'cbxTextSeparate
        '
        Me.cbxTextSeparate.AutoSize = True
        Me.cbxTextSeparate.Location = New System.Drawing.Point(90, 57)
        Me.cbxTextSeparate.Name = "cbxTextSeparate"
        Me.cbxTextSeparate.Size = New System.Drawing.Size(15, 14)
        Me.cbxTextSeparate.TabIndex = 33
        Me.ttp.SetToolTip(Me.cbxTextSeparate, "作分隔符使用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "禁用删除功能")
        Me.cbxTextSeparate.UseVisualStyleBackColor = True
        '
        'rbTextDel0
        '
        Me.rbTextDel0.AutoSize = True
        Me.rbTextDel0.Checked = True
        Me.rbTextDel0.Location = New System.Drawing.Point(6, 56)
        Me.rbTextDel0.Name = "rbTextDel0"
        Me.rbTextDel0.Size = New System.Drawing.Size(71, 16)
        Me.rbTextDel0.TabIndex = 18
        Me.rbTextDel0.TabStop = True
        Me.rbTextDel0.Text = "取消选择"
        Me.rbTextDel0.UseVisualStyleBackColor = True
        '
        'cmbTextDel2
        '
        Me.cmbTextDel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTextDel2.FormattingEnabled = True
        Me.cmbTextDel2.Items.AddRange(New Object() {"【】", "〖〗", "『』", "「」", "≮≯", "()", "[]", "{}", "<>", "（）", "｛｝", "［］", "〈〉", "〔〕", "《》"})
        Me.cmbTextDel2.Location = New System.Drawing.Point(59, 36)
        Me.cmbTextDel2.Name = "cmbTextDel2"
        Me.cmbTextDel2.Size = New System.Drawing.Size(46, 20)
        Me.cmbTextDel2.TabIndex = 20
        Me.ttp.SetToolTip(Me.cmbTextDel2, "以这两个字符进行分隔,本行中包括这两个字符之间的所有字符全部删除或忽略")
        '
        'rbTextDel2
        '
        Me.rbTextDel2.AutoSize = True
        Me.rbTextDel2.Location = New System.Drawing.Point(6, 36)
        Me.rbTextDel2.Name = "rbTextDel2"
        Me.rbTextDel2.Size = New System.Drawing.Size(47, 16)
        Me.rbTextDel2.TabIndex = 17
        Me.rbTextDel2.Text = "去掉"
        Me.rbTextDel2.UseVisualStyleBackColor = True
        '
        'rbTextDel1
        '
        Me.rbTextDel1.AutoSize = True
        Me.rbTextDel1.Location = New System.Drawing.Point(6, 14)
        Me.rbTextDel1.Name = "rbTextDel1"
        Me.rbTextDel1.Size = New System.Drawing.Size(47, 16)
        Me.rbTextDel1.TabIndex = 16
        Me.rbTextDel1.Text = "去掉"
        Me.rbTextDel1.UseVisualStyleBackColor = True
        '
        'cmbTextDel1
        '
        Me.cmbTextDel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTextDel1.FormattingEnabled = True
        Me.cmbTextDel1.Items.AddRange(New Object() {"/", "／", "\", "＼", "｜", "‖", "【", "〖", "『", "「", "≮", "(", "[", "{", "<", "（", "｛", "［", "〈", "〔", "《"})
        Me.cmbTextDel1.Location = New System.Drawing.Point(59, 11)
        Me.cmbTextDel1.Name = "cmbTextDel1"
        Me.cmbTextDel1.Size = New System.Drawing.Size(46, 20)
        Me.cmbTextDel1.TabIndex = 19
        Me.ttp.SetToolTip(Me.cmbTextDel1, "以该字符进行分隔,本行中包括该字符以后的所有字符全部删除或忽略")
        '
        'rtxtText
        '
        Me.rtxtText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtText.Location = New System.Drawing.Point(267, 252)
        Me.rtxtText.Name = "rtxtText"
        Me.rtxtText.ReadOnly = True
        Me.rtxtText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtxtText.Size = New System.Drawing.Size(211, 65)
        Me.rtxtText.TabIndex = 0
        Me.rtxtText.TabStop = False
        Me.rtxtText.Text = ""
        Me.ttp.SetToolTip(Me.rtxtText, "将光标定位在此文本框中,按住键盘" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl,使用鼠标滚轮可改变字体大小")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(484, 324)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "仮名互转换"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.spcKana)
        Me.Panel2.Controls.Add(Me.cbxKanaToRome)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.btnKanaChange)
        Me.Panel2.Controls.Add(Me.rbKanaTXT)
        Me.Panel2.Controls.Add(Me.rbKanaLRC)
        Me.Panel2.Controls.Add(Me.btnKanaSave)
        Me.Panel2.Controls.Add(Me.txtKanaPath)
        Me.Panel2.Controls.Add(Me.btnKanaOpen)
        Me.Panel2.Controls.Add(Me.rtxtKanaText)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(484, 325)
        Me.Panel2.TabIndex = 0
        '
        'spcKana
        '
        Me.spcKana.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcKana.Location = New System.Drawing.Point(8, 33)
        Me.spcKana.Name = "spcKana"
        '
        'spcKana.Panel1
        '
        Me.spcKana.Panel1.Controls.Add(Me.lstKana1)
        '
        'spcKana.Panel2
        '
        Me.spcKana.Panel2.Controls.Add(Me.lstKana2)
        Me.spcKana.Size = New System.Drawing.Size(469, 184)
        Me.spcKana.SplitterDistance = 233
        Me.spcKana.SplitterWidth = 1
        Me.spcKana.TabIndex = 80
        Me.spcKana.TabStop = False
        '
        'lstKana1
        '
        Me.lstKana1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstKana1.FormattingEnabled = True
        Me.lstKana1.ItemHeight = 12
        Me.lstKana1.Location = New System.Drawing.Point(0, 0)
        Me.lstKana1.Name = "lstKana1"
        Me.lstKana1.Size = New System.Drawing.Size(230, 184)
        Me.lstKana1.TabIndex = 30
        Me.lstKana1.TabStop = False
        '
        'lstKana2
        '
        Me.lstKana2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstKana2.FormattingEnabled = True
        Me.lstKana2.ItemHeight = 12
        Me.lstKana2.Location = New System.Drawing.Point(2, 0)
        Me.lstKana2.Name = "lstKana2"
        Me.lstKana2.Size = New System.Drawing.Size(233, 184)
        Me.lstKana2.TabIndex = 29
        Me.lstKana2.TabStop = False
        '
        'cbxKanaToRome
        '
        Me.cbxKanaToRome.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxKanaToRome.AutoSize = True
        Me.cbxKanaToRome.Location = New System.Drawing.Point(160, 227)
        Me.cbxKanaToRome.Name = "cbxKanaToRome"
        Me.cbxKanaToRome.Size = New System.Drawing.Size(120, 16)
        Me.cbxKanaToRome.TabIndex = 39
        Me.cbxKanaToRome.Text = "添加到仮名转音标"
        Me.cbxKanaToRome.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.TabControl3)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 221)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(146, 96)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "设置"
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Location = New System.Drawing.Point(4, 15)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(136, 75)
        Me.TabControl3.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.rbKana0)
        Me.TabPage8.Controls.Add(Me.rbKana2)
        Me.TabPage8.Controls.Add(Me.rbKana1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 21)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(128, 50)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "平/片仮名"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'rbKana0
        '
        Me.rbKana0.AutoSize = True
        Me.rbKana0.Location = New System.Drawing.Point(4, 34)
        Me.rbKana0.Name = "rbKana0"
        Me.rbKana0.Size = New System.Drawing.Size(113, 16)
        Me.rbKana0.TabIndex = 35
        Me.rbKana0.TabStop = True
        Me.rbKana0.Text = "不转换平/片仮名"
        Me.rbKana0.UseVisualStyleBackColor = True
        '
        'rbKana2
        '
        Me.rbKana2.AutoSize = True
        Me.rbKana2.Checked = True
        Me.rbKana2.Location = New System.Drawing.Point(4, 18)
        Me.rbKana2.Name = "rbKana2"
        Me.rbKana2.Size = New System.Drawing.Size(119, 16)
        Me.rbKana2.TabIndex = 34
        Me.rbKana2.TabStop = True
        Me.rbKana2.Text = "平仮名转为片仮名"
        Me.rbKana2.UseVisualStyleBackColor = True
        '
        'rbKana1
        '
        Me.rbKana1.AutoSize = True
        Me.rbKana1.Location = New System.Drawing.Point(4, 2)
        Me.rbKana1.Name = "rbKana1"
        Me.rbKana1.Size = New System.Drawing.Size(119, 16)
        Me.rbKana1.TabIndex = 33
        Me.rbKana1.Text = "片仮名转为平仮名"
        Me.rbKana1.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.rbHorn0)
        Me.TabPage9.Controls.Add(Me.rbHorn2)
        Me.TabPage9.Controls.Add(Me.rbHorn1)
        Me.TabPage9.Location = New System.Drawing.Point(4, 21)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(128, 50)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "半/全角符"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'rbHorn0
        '
        Me.rbHorn0.AutoSize = True
        Me.rbHorn0.Checked = True
        Me.rbHorn0.Location = New System.Drawing.Point(4, 34)
        Me.rbHorn0.Name = "rbHorn0"
        Me.rbHorn0.Size = New System.Drawing.Size(113, 16)
        Me.rbHorn0.TabIndex = 38
        Me.rbHorn0.TabStop = True
        Me.rbHorn0.Text = "不转换半/全角符"
        Me.rbHorn0.UseVisualStyleBackColor = True
        '
        'rbHorn2
        '
        Me.rbHorn2.AutoSize = True
        Me.rbHorn2.Location = New System.Drawing.Point(4, 18)
        Me.rbHorn2.Name = "rbHorn2"
        Me.rbHorn2.Size = New System.Drawing.Size(119, 16)
        Me.rbHorn2.TabIndex = 37
        Me.rbHorn2.Text = "全角符转为半角符"
        Me.rbHorn2.UseVisualStyleBackColor = True
        '
        'rbHorn1
        '
        Me.rbHorn1.AutoSize = True
        Me.rbHorn1.Location = New System.Drawing.Point(4, 2)
        Me.rbHorn1.Name = "rbHorn1"
        Me.rbHorn1.Size = New System.Drawing.Size(119, 16)
        Me.rbHorn1.TabIndex = 36
        Me.rbHorn1.Text = "半角符转为全角符"
        Me.rbHorn1.UseVisualStyleBackColor = True
        '
        'btnKanaChange
        '
        Me.btnKanaChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKanaChange.Location = New System.Drawing.Point(311, 223)
        Me.btnKanaChange.Name = "btnKanaChange"
        Me.btnKanaChange.Size = New System.Drawing.Size(75, 23)
        Me.btnKanaChange.TabIndex = 43
        Me.btnKanaChange.Text = "转换"
        Me.btnKanaChange.UseVisualStyleBackColor = True
        '
        'rbKanaTXT
        '
        Me.rbKanaTXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbKanaTXT.AutoSize = True
        Me.rbKanaTXT.Checked = True
        Me.rbKanaTXT.Location = New System.Drawing.Point(160, 272)
        Me.rbKanaTXT.Name = "rbKanaTXT"
        Me.rbKanaTXT.Size = New System.Drawing.Size(101, 16)
        Me.rbKanaTXT.TabIndex = 41
        Me.rbKanaTXT.TabStop = True
        Me.rbKanaTXT.Text = "保存文件为TXT"
        Me.rbKanaTXT.UseVisualStyleBackColor = True
        '
        'rbKanaLRC
        '
        Me.rbKanaLRC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbKanaLRC.AutoSize = True
        Me.rbKanaLRC.Location = New System.Drawing.Point(160, 253)
        Me.rbKanaLRC.Name = "rbKanaLRC"
        Me.rbKanaLRC.Size = New System.Drawing.Size(101, 16)
        Me.rbKanaLRC.TabIndex = 40
        Me.rbKanaLRC.Text = "保存文件为LRC"
        Me.rbKanaLRC.UseVisualStyleBackColor = True
        '
        'btnKanaSave
        '
        Me.btnKanaSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKanaSave.Location = New System.Drawing.Point(186, 294)
        Me.btnKanaSave.Name = "btnKanaSave"
        Me.btnKanaSave.Size = New System.Drawing.Size(75, 23)
        Me.btnKanaSave.TabIndex = 42
        Me.btnKanaSave.Text = "保存文件"
        Me.btnKanaSave.UseVisualStyleBackColor = True
        '
        'txtKanaPath
        '
        Me.txtKanaPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKanaPath.Location = New System.Drawing.Point(7, 7)
        Me.txtKanaPath.Name = "txtKanaPath"
        Me.txtKanaPath.ReadOnly = True
        Me.txtKanaPath.Size = New System.Drawing.Size(379, 21)
        Me.txtKanaPath.TabIndex = 33
        Me.txtKanaPath.TabStop = False
        '
        'btnKanaOpen
        '
        Me.btnKanaOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKanaOpen.Location = New System.Drawing.Point(393, 7)
        Me.btnKanaOpen.Name = "btnKanaOpen"
        Me.btnKanaOpen.Size = New System.Drawing.Size(84, 23)
        Me.btnKanaOpen.TabIndex = 32
        Me.btnKanaOpen.Text = "打开"
        Me.btnKanaOpen.UseVisualStyleBackColor = True
        '
        'rtxtKanaText
        '
        Me.rtxtKanaText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtKanaText.Location = New System.Drawing.Point(267, 252)
        Me.rtxtKanaText.Name = "rtxtKanaText"
        Me.rtxtKanaText.ReadOnly = True
        Me.rtxtKanaText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtxtKanaText.Size = New System.Drawing.Size(210, 65)
        Me.rtxtKanaText.TabIndex = 31
        Me.rtxtKanaText.TabStop = False
        Me.rtxtKanaText.Text = ""
        Me.ttp.SetToolTip(Me.rtxtKanaText, "将光标定位在此文本框中,按住键盘" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl,使用鼠标滚轮可改变字体大小")
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(484, 324)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "仮名转音标"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.GroupBox8)
        Me.Panel3.Controls.Add(Me.spcRome)
        Me.Panel3.Controls.Add(Me.btnRomeChange)
        Me.Panel3.Controls.Add(Me.btnRomeDel)
        Me.Panel3.Controls.Add(Me.rbRomeTXT)
        Me.Panel3.Controls.Add(Me.rbRomeLRC)
        Me.Panel3.Controls.Add(Me.btnRomeSave)
        Me.Panel3.Controls.Add(Me.txtRomePath)
        Me.Panel3.Controls.Add(Me.btnRomeOpen)
        Me.Panel3.Controls.Add(Me.rtxtRome)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(484, 325)
        Me.Panel3.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.cbxRome2)
        Me.GroupBox8.Controls.Add(Me.cbxRome1)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 221)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(81, 67)
        Me.GroupBox8.TabIndex = 82
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "设置"
        '
        'cbxRome2
        '
        Me.cbxRome2.AutoSize = True
        Me.cbxRome2.Checked = True
        Me.cbxRome2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxRome2.Enabled = False
        Me.cbxRome2.Location = New System.Drawing.Point(6, 42)
        Me.cbxRome2.Name = "cbxRome2"
        Me.cbxRome2.Size = New System.Drawing.Size(72, 16)
        Me.cbxRome2.TabIndex = 1
        Me.cbxRome2.Text = "默认注音"
        Me.cbxRome2.UseVisualStyleBackColor = True
        '
        'cbxRome1
        '
        Me.cbxRome1.AutoSize = True
        Me.cbxRome1.Location = New System.Drawing.Point(6, 20)
        Me.cbxRome1.Name = "cbxRome1"
        Me.cbxRome1.Size = New System.Drawing.Size(72, 16)
        Me.cbxRome1.TabIndex = 0
        Me.cbxRome1.Text = "补充注音"
        Me.cbxRome1.UseVisualStyleBackColor = True
        '
        'spcRome
        '
        Me.spcRome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcRome.Location = New System.Drawing.Point(8, 33)
        Me.spcRome.Name = "spcRome"
        '
        'spcRome.Panel1
        '
        Me.spcRome.Panel1.Controls.Add(Me.lstRome1)
        '
        'spcRome.Panel2
        '
        Me.spcRome.Panel2.Controls.Add(Me.lstRome2)
        Me.spcRome.Size = New System.Drawing.Size(469, 184)
        Me.spcRome.SplitterDistance = 233
        Me.spcRome.SplitterWidth = 1
        Me.spcRome.TabIndex = 81
        Me.spcRome.TabStop = False
        '
        'lstRome1
        '
        Me.lstRome1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstRome1.FormattingEnabled = True
        Me.lstRome1.ItemHeight = 12
        Me.lstRome1.Location = New System.Drawing.Point(0, 0)
        Me.lstRome1.Name = "lstRome1"
        Me.lstRome1.Size = New System.Drawing.Size(230, 184)
        Me.lstRome1.TabIndex = 18
        Me.lstRome1.TabStop = False
        '
        'lstRome2
        '
        Me.lstRome2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstRome2.FormattingEnabled = True
        Me.lstRome2.ItemHeight = 12
        Me.lstRome2.Location = New System.Drawing.Point(2, 0)
        Me.lstRome2.Name = "lstRome2"
        Me.lstRome2.Size = New System.Drawing.Size(233, 184)
        Me.lstRome2.TabIndex = 17
        Me.lstRome2.TabStop = False
        '
        'btnRomeChange
        '
        Me.btnRomeChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRomeChange.Location = New System.Drawing.Point(311, 223)
        Me.btnRomeChange.Name = "btnRomeChange"
        Me.btnRomeChange.Size = New System.Drawing.Size(75, 23)
        Me.btnRomeChange.TabIndex = 45
        Me.btnRomeChange.Text = "转换"
        Me.btnRomeChange.UseVisualStyleBackColor = True
        '
        'btnRomeDel
        '
        Me.btnRomeDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRomeDel.Location = New System.Drawing.Point(401, 223)
        Me.btnRomeDel.Name = "btnRomeDel"
        Me.btnRomeDel.Size = New System.Drawing.Size(75, 23)
        Me.btnRomeDel.TabIndex = 46
        Me.btnRomeDel.Text = "删除选定行"
        Me.btnRomeDel.UseVisualStyleBackColor = True
        '
        'rbRomeTXT
        '
        Me.rbRomeTXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbRomeTXT.AutoSize = True
        Me.rbRomeTXT.Checked = True
        Me.rbRomeTXT.Location = New System.Drawing.Point(160, 272)
        Me.rbRomeTXT.Name = "rbRomeTXT"
        Me.rbRomeTXT.Size = New System.Drawing.Size(101, 16)
        Me.rbRomeTXT.TabIndex = 48
        Me.rbRomeTXT.TabStop = True
        Me.rbRomeTXT.Text = "保存文件为TXT"
        Me.rbRomeTXT.UseVisualStyleBackColor = True
        '
        'rbRomeLRC
        '
        Me.rbRomeLRC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbRomeLRC.AutoSize = True
        Me.rbRomeLRC.Location = New System.Drawing.Point(160, 253)
        Me.rbRomeLRC.Name = "rbRomeLRC"
        Me.rbRomeLRC.Size = New System.Drawing.Size(101, 16)
        Me.rbRomeLRC.TabIndex = 47
        Me.rbRomeLRC.Text = "保存文件为LRC"
        Me.rbRomeLRC.UseVisualStyleBackColor = True
        '
        'btnRomeSave
        '
        Me.btnRomeSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRomeSave.Location = New System.Drawing.Point(186, 294)
        Me.btnRomeSave.Name = "btnRomeSave"
        Me.btnRomeSave.Size = New System.Drawing.Size(75, 23)
        Me.btnRomeSave.TabIndex = 49
        Me.btnRomeSave.Text = "保存文件"
        Me.btnRomeSave.UseVisualStyleBackColor = True
        '
        'txtRomePath
        '
        Me.txtRomePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRomePath.Location = New System.Drawing.Point(7, 7)
        Me.txtRomePath.Name = "txtRomePath"
        Me.txtRomePath.ReadOnly = True
        Me.txtRomePath.Size = New System.Drawing.Size(379, 21)
        Me.txtRomePath.TabIndex = 21
        Me.txtRomePath.TabStop = False
        '
        'btnRomeOpen
        '
        Me.btnRomeOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRomeOpen.Location = New System.Drawing.Point(393, 7)
        Me.btnRomeOpen.Name = "btnRomeOpen"
        Me.btnRomeOpen.Size = New System.Drawing.Size(84, 23)
        Me.btnRomeOpen.TabIndex = 44
        Me.btnRomeOpen.Text = "打开"
        Me.btnRomeOpen.UseVisualStyleBackColor = True
        '
        'rtxtRome
        '
        Me.rtxtRome.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtRome.Location = New System.Drawing.Point(267, 252)
        Me.rtxtRome.Name = "rtxtRome"
        Me.rtxtRome.ReadOnly = True
        Me.rtxtRome.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtxtRome.Size = New System.Drawing.Size(210, 65)
        Me.rtxtRome.TabIndex = 19
        Me.rtxtRome.TabStop = False
        Me.rtxtRome.Text = ""
        Me.ttp.SetToolTip(Me.rtxtRome, "将光标定位在此文本框中,按住键盘" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl,使用鼠标滚轮可改变字体大小")
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Panel4)
        Me.TabPage10.Location = New System.Drawing.Point(4, 21)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(484, 324)
        Me.TabPage10.TabIndex = 3
        Me.TabPage10.Text = "批量转换"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.cbxAllmodText)
        Me.Panel4.Controls.Add(Me.cbxAllmodKana)
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Controls.Add(Me.GroupBox6)
        Me.Panel4.Controls.Add(Me.cbxAllmodRome)
        Me.Panel4.Controls.Add(Me.btnAllChangeMod)
        Me.Panel4.Controls.Add(Me.btnAllOpenMod)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.cbxAllFind)
        Me.Panel4.Controls.Add(Me.txtAllFind2)
        Me.Panel4.Controls.Add(Me.txtAllFind1)
        Me.Panel4.Controls.Add(Me.btnAllListClear)
        Me.Panel4.Controls.Add(Me.btnAllChange)
        Me.Panel4.Controls.Add(Me.btnAllListOut)
        Me.Panel4.Controls.Add(Me.btnAllFileOpen)
        Me.Panel4.Controls.Add(Me.lstAllFile)
        Me.Panel4.Controls.Add(Me.GroupBox7)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(484, 325)
        Me.Panel4.TabIndex = 0
        '
        'cbxAllmodText
        '
        Me.cbxAllmodText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxAllmodText.AutoSize = True
        Me.cbxAllmodText.Location = New System.Drawing.Point(393, 4)
        Me.cbxAllmodText.Name = "cbxAllmodText"
        Me.cbxAllmodText.Size = New System.Drawing.Size(84, 16)
        Me.cbxAllmodText.TabIndex = 50
        Me.cbxAllmodText.Text = "ＬＲＣ处理"
        Me.cbxAllmodText.UseVisualStyleBackColor = True
        '
        'cbxAllmodKana
        '
        Me.cbxAllmodKana.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxAllmodKana.AutoSize = True
        Me.cbxAllmodKana.Location = New System.Drawing.Point(393, 176)
        Me.cbxAllmodKana.Name = "cbxAllmodKana"
        Me.cbxAllmodKana.Size = New System.Drawing.Size(84, 16)
        Me.cbxAllmodKana.TabIndex = 51
        Me.cbxAllmodKana.Text = "仮名互转换"
        Me.cbxAllmodKana.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.cbxAllEmpty)
        Me.GroupBox4.Controls.Add(Me.cbxAllWord)
        Me.GroupBox4.Controls.Add(Me.cbxAllTG)
        Me.GroupBox4.Controls.Add(Me.cbxAllText)
        Me.GroupBox4.Controls.Add(Me.cbxAllTime)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(328, 14)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(146, 158)
        Me.GroupBox4.TabIndex = 37
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "设置"
        '
        'cbxAllEmpty
        '
        Me.cbxAllEmpty.AutoSize = True
        Me.cbxAllEmpty.Location = New System.Drawing.Point(6, 28)
        Me.cbxAllEmpty.Name = "cbxAllEmpty"
        Me.cbxAllEmpty.Size = New System.Drawing.Size(96, 16)
        Me.cbxAllEmpty.TabIndex = 55
        Me.cbxAllEmpty.Text = "删除两端空白"
        Me.ttp.SetToolTip(Me.cbxAllEmpty, "此选项同时影响其它所有模式")
        Me.cbxAllEmpty.UseVisualStyleBackColor = True
        '
        'cbxAllWord
        '
        Me.cbxAllWord.AutoSize = True
        Me.cbxAllWord.Checked = True
        Me.cbxAllWord.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxAllWord.Enabled = False
        Me.cbxAllWord.Location = New System.Drawing.Point(6, 76)
        Me.cbxAllWord.Name = "cbxAllWord"
        Me.cbxAllWord.Size = New System.Drawing.Size(96, 16)
        Me.cbxAllWord.TabIndex = 58
        Me.cbxAllWord.Text = "词组识别模式"
        Me.cbxAllWord.UseVisualStyleBackColor = True
        '
        'cbxAllTG
        '
        Me.cbxAllTG.AutoSize = True
        Me.cbxAllTG.Checked = True
        Me.cbxAllTG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxAllTG.Enabled = False
        Me.cbxAllTG.Location = New System.Drawing.Point(6, 60)
        Me.cbxAllTG.Name = "cbxAllTG"
        Me.cbxAllTG.Size = New System.Drawing.Size(96, 16)
        Me.cbxAllTG.TabIndex = 57
        Me.cbxAllTG.Text = "使用默认汉字"
        Me.cbxAllTG.UseVisualStyleBackColor = True
        '
        'cbxAllText
        '
        Me.cbxAllText.AutoSize = True
        Me.cbxAllText.Location = New System.Drawing.Point(6, 44)
        Me.cbxAllText.Name = "cbxAllText"
        Me.cbxAllText.Size = New System.Drawing.Size(96, 16)
        Me.cbxAllText.TabIndex = 56
        Me.cbxAllText.Text = "修正日本汉字"
        Me.cbxAllText.UseVisualStyleBackColor = True
        '
        'cbxAllTime
        '
        Me.cbxAllTime.AutoSize = True
        Me.cbxAllTime.Location = New System.Drawing.Point(6, 12)
        Me.cbxAllTime.Name = "cbxAllTime"
        Me.cbxAllTime.Size = New System.Drawing.Size(96, 16)
        Me.cbxAllTime.TabIndex = 54
        Me.cbxAllTime.Text = "去除时间标签"
        Me.cbxAllTime.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbxAllSeparate)
        Me.GroupBox5.Controls.Add(Me.rbAllDel0)
        Me.GroupBox5.Controls.Add(Me.cmbAllDel2)
        Me.GroupBox5.Controls.Add(Me.rbAllDel2)
        Me.GroupBox5.Controls.Add(Me.rbAllDel1)
        Me.GroupBox5.Controls.Add(Me.cmbAllDel1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 85)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(113, 69)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'cbxAllSeparate
        '
        Me.cbxAllSeparate.AutoSize = True
        Me.cbxAllSeparate.Location = New System.Drawing.Point(90, 54)
        Me.cbxAllSeparate.Name = "cbxAllSeparate"
        Me.cbxAllSeparate.Size = New System.Drawing.Size(15, 14)
        Me.cbxAllSeparate.TabIndex = 64
        Me.ttp.SetToolTip(Me.cbxAllSeparate, "作分隔符使用" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "禁用删除功能")
        Me.cbxAllSeparate.UseVisualStyleBackColor = True
        '
        'rbAllDel0
        '
        Me.rbAllDel0.AutoSize = True
        Me.rbAllDel0.Checked = True
        Me.rbAllDel0.Location = New System.Drawing.Point(6, 53)
        Me.rbAllDel0.Name = "rbAllDel0"
        Me.rbAllDel0.Size = New System.Drawing.Size(71, 16)
        Me.rbAllDel0.TabIndex = 61
        Me.rbAllDel0.TabStop = True
        Me.rbAllDel0.Text = "取消选择"
        Me.rbAllDel0.UseVisualStyleBackColor = True
        '
        'cmbAllDel2
        '
        Me.cmbAllDel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllDel2.FormattingEnabled = True
        Me.cmbAllDel2.Items.AddRange(New Object() {"【】", "〖〗", "『』", "「」", "≮≯", "()", "[]", "{}", "<>", "（）", "｛｝", "［］", "〈〉", "〔〕", "《》"})
        Me.cmbAllDel2.Location = New System.Drawing.Point(59, 33)
        Me.cmbAllDel2.Name = "cmbAllDel2"
        Me.cmbAllDel2.Size = New System.Drawing.Size(46, 20)
        Me.cmbAllDel2.TabIndex = 63
        Me.ttp.SetToolTip(Me.cmbAllDel2, "以这两个字符进行分隔,本行中包括这两个字符之间的所有字符全部删除或忽略")
        '
        'rbAllDel2
        '
        Me.rbAllDel2.AutoSize = True
        Me.rbAllDel2.Location = New System.Drawing.Point(6, 33)
        Me.rbAllDel2.Name = "rbAllDel2"
        Me.rbAllDel2.Size = New System.Drawing.Size(47, 16)
        Me.rbAllDel2.TabIndex = 60
        Me.rbAllDel2.Text = "去掉"
        Me.rbAllDel2.UseVisualStyleBackColor = True
        '
        'rbAllDel1
        '
        Me.rbAllDel1.AutoSize = True
        Me.rbAllDel1.Location = New System.Drawing.Point(6, 14)
        Me.rbAllDel1.Name = "rbAllDel1"
        Me.rbAllDel1.Size = New System.Drawing.Size(47, 16)
        Me.rbAllDel1.TabIndex = 59
        Me.rbAllDel1.Text = "去掉"
        Me.rbAllDel1.UseVisualStyleBackColor = True
        '
        'cmbAllDel1
        '
        Me.cmbAllDel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllDel1.FormattingEnabled = True
        Me.cmbAllDel1.Items.AddRange(New Object() {"/", "／", "\", "＼", "｜", "‖", "【", "〖", "『", "「", "≮", "(", "[", "{", "<", "（", "｛", "［", "〈", "〔", "《"})
        Me.cmbAllDel1.Location = New System.Drawing.Point(59, 11)
        Me.cmbAllDel1.Name = "cmbAllDel1"
        Me.cmbAllDel1.Size = New System.Drawing.Size(46, 20)
        Me.cmbAllDel1.TabIndex = 62
        Me.ttp.SetToolTip(Me.cmbAllDel1, "以该字符进行分隔,本行中包括该字符以后的所有字符全部删除或忽略")
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.TabControl4)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(328, 186)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(146, 88)
        Me.GroupBox6.TabIndex = 38
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "设置"
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage11)
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Location = New System.Drawing.Point(5, 13)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(136, 72)
        Me.TabControl4.TabIndex = 0
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.rbAllKana0)
        Me.TabPage11.Controls.Add(Me.rbAllKana2)
        Me.TabPage11.Controls.Add(Me.rbAllKana1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 21)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(128, 47)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "平/片仮名"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'rbAllKana0
        '
        Me.rbAllKana0.AutoSize = True
        Me.rbAllKana0.Checked = True
        Me.rbAllKana0.Location = New System.Drawing.Point(4, 30)
        Me.rbAllKana0.Name = "rbAllKana0"
        Me.rbAllKana0.Size = New System.Drawing.Size(113, 16)
        Me.rbAllKana0.TabIndex = 66
        Me.rbAllKana0.TabStop = True
        Me.rbAllKana0.Text = "不转换平/片仮名"
        Me.rbAllKana0.UseVisualStyleBackColor = True
        '
        'rbAllKana2
        '
        Me.rbAllKana2.AutoSize = True
        Me.rbAllKana2.Location = New System.Drawing.Point(4, 16)
        Me.rbAllKana2.Name = "rbAllKana2"
        Me.rbAllKana2.Size = New System.Drawing.Size(119, 16)
        Me.rbAllKana2.TabIndex = 65
        Me.rbAllKana2.Text = "平仮名转为片仮名"
        Me.rbAllKana2.UseVisualStyleBackColor = True
        '
        'rbAllKana1
        '
        Me.rbAllKana1.AutoSize = True
        Me.rbAllKana1.Location = New System.Drawing.Point(4, 2)
        Me.rbAllKana1.Name = "rbAllKana1"
        Me.rbAllKana1.Size = New System.Drawing.Size(119, 16)
        Me.rbAllKana1.TabIndex = 64
        Me.rbAllKana1.Text = "片仮名转为平仮名"
        Me.rbAllKana1.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.rbAllHorn0)
        Me.TabPage12.Controls.Add(Me.rbAllHorn2)
        Me.TabPage12.Controls.Add(Me.rbAllHorn1)
        Me.TabPage12.Location = New System.Drawing.Point(4, 21)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(128, 47)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "半/全角符"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'rbAllHorn0
        '
        Me.rbAllHorn0.AutoSize = True
        Me.rbAllHorn0.Checked = True
        Me.rbAllHorn0.Location = New System.Drawing.Point(4, 30)
        Me.rbAllHorn0.Name = "rbAllHorn0"
        Me.rbAllHorn0.Size = New System.Drawing.Size(113, 16)
        Me.rbAllHorn0.TabIndex = 69
        Me.rbAllHorn0.TabStop = True
        Me.rbAllHorn0.Text = "不转换半/全角符"
        Me.rbAllHorn0.UseVisualStyleBackColor = True
        '
        'rbAllHorn2
        '
        Me.rbAllHorn2.AutoSize = True
        Me.rbAllHorn2.Location = New System.Drawing.Point(4, 16)
        Me.rbAllHorn2.Name = "rbAllHorn2"
        Me.rbAllHorn2.Size = New System.Drawing.Size(119, 16)
        Me.rbAllHorn2.TabIndex = 68
        Me.rbAllHorn2.Text = "全角符转为半角符"
        Me.rbAllHorn2.UseVisualStyleBackColor = True
        '
        'rbAllHorn1
        '
        Me.rbAllHorn1.AutoSize = True
        Me.rbAllHorn1.Location = New System.Drawing.Point(4, 2)
        Me.rbAllHorn1.Name = "rbAllHorn1"
        Me.rbAllHorn1.Size = New System.Drawing.Size(119, 16)
        Me.rbAllHorn1.TabIndex = 67
        Me.rbAllHorn1.Text = "半角符转为全角符"
        Me.rbAllHorn1.UseVisualStyleBackColor = True
        '
        'cbxAllmodRome
        '
        Me.cbxAllmodRome.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxAllmodRome.AutoSize = True
        Me.cbxAllmodRome.Location = New System.Drawing.Point(393, 277)
        Me.cbxAllmodRome.Name = "cbxAllmodRome"
        Me.cbxAllmodRome.Size = New System.Drawing.Size(84, 16)
        Me.cbxAllmodRome.TabIndex = 52
        Me.cbxAllmodRome.Text = "仮名转音标"
        Me.cbxAllmodRome.UseVisualStyleBackColor = True
        '
        'btnAllChangeMod
        '
        Me.btnAllChangeMod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAllChangeMod.Location = New System.Drawing.Point(303, 297)
        Me.btnAllChangeMod.Name = "btnAllChangeMod"
        Me.btnAllChangeMod.Size = New System.Drawing.Size(14, 23)
        Me.btnAllChangeMod.TabIndex = 78
        Me.btnAllChangeMod.TabStop = False
        Me.btnAllChangeMod.Text = "↓"
        Me.btnAllChangeMod.UseVisualStyleBackColor = True
        '
        'btnAllOpenMod
        '
        Me.btnAllOpenMod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAllOpenMod.Location = New System.Drawing.Point(69, 297)
        Me.btnAllOpenMod.Name = "btnAllOpenMod"
        Me.btnAllOpenMod.Size = New System.Drawing.Size(14, 23)
        Me.btnAllOpenMod.TabIndex = 74
        Me.btnAllOpenMod.TabStop = False
        Me.btnAllOpenMod.Text = "↓"
        Me.btnAllOpenMod.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(195, 277)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "→"
        '
        'cbxAllFind
        '
        Me.cbxAllFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxAllFind.AutoSize = True
        Me.cbxAllFind.Location = New System.Drawing.Point(11, 276)
        Me.cbxAllFind.Name = "cbxAllFind"
        Me.cbxAllFind.Size = New System.Drawing.Size(72, 16)
        Me.cbxAllFind.TabIndex = 53
        Me.cbxAllFind.Text = "替换文本"
        Me.cbxAllFind.UseVisualStyleBackColor = True
        '
        'txtAllFind2
        '
        Me.txtAllFind2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtAllFind2.Enabled = False
        Me.txtAllFind2.Location = New System.Drawing.Point(217, 273)
        Me.txtAllFind2.Name = "txtAllFind2"
        Me.txtAllFind2.Size = New System.Drawing.Size(100, 21)
        Me.txtAllFind2.TabIndex = 71
        '
        'txtAllFind1
        '
        Me.txtAllFind1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtAllFind1.Enabled = False
        Me.txtAllFind1.Location = New System.Drawing.Point(89, 273)
        Me.txtAllFind1.Name = "txtAllFind1"
        Me.txtAllFind1.Size = New System.Drawing.Size(100, 21)
        Me.txtAllFind1.TabIndex = 70
        '
        'btnAllListClear
        '
        Me.btnAllListClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAllListClear.Location = New System.Drawing.Point(164, 297)
        Me.btnAllListClear.Name = "btnAllListClear"
        Me.btnAllListClear.Size = New System.Drawing.Size(75, 23)
        Me.btnAllListClear.TabIndex = 76
        Me.btnAllListClear.Text = "清空列表"
        Me.btnAllListClear.UseVisualStyleBackColor = True
        '
        'btnAllChange
        '
        Me.btnAllChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAllChange.ContextMenuStrip = Me.cmsChange
        Me.btnAllChange.Location = New System.Drawing.Point(242, 297)
        Me.btnAllChange.Name = "btnAllChange"
        Me.btnAllChange.Size = New System.Drawing.Size(63, 23)
        Me.btnAllChange.TabIndex = 77
        Me.btnAllChange.Text = "批量转换"
        Me.btnAllChange.UseVisualStyleBackColor = True
        '
        'cmsChange
        '
        Me.cmsChange.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmsChangeFile, Me.tmsRenameFile})
        Me.cmsChange.Name = "cmsChange"
        Me.cmsChange.Size = New System.Drawing.Size(107, 48)
        '
        'tmsChangeFile
        '
        Me.tmsChangeFile.Checked = True
        Me.tmsChangeFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tmsChangeFile.Name = "tmsChangeFile"
        Me.tmsChangeFile.Size = New System.Drawing.Size(106, 22)
        Me.tmsChangeFile.Text = "文件"
        '
        'tmsRenameFile
        '
        Me.tmsRenameFile.Name = "tmsRenameFile"
        Me.tmsRenameFile.Size = New System.Drawing.Size(106, 22)
        Me.tmsRenameFile.Text = "重命名"
        '
        'btnAllListOut
        '
        Me.btnAllListOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAllListOut.Location = New System.Drawing.Point(86, 297)
        Me.btnAllListOut.Name = "btnAllListOut"
        Me.btnAllListOut.Size = New System.Drawing.Size(75, 23)
        Me.btnAllListOut.TabIndex = 75
        Me.btnAllListOut.Text = "移出列表"
        Me.btnAllListOut.UseVisualStyleBackColor = True
        '
        'btnAllFileOpen
        '
        Me.btnAllFileOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAllFileOpen.ContextMenuStrip = Me.cmsOpen
        Me.btnAllFileOpen.Location = New System.Drawing.Point(8, 297)
        Me.btnAllFileOpen.Name = "btnAllFileOpen"
        Me.btnAllFileOpen.Size = New System.Drawing.Size(63, 23)
        Me.btnAllFileOpen.TabIndex = 73
        Me.btnAllFileOpen.Text = "批量打开"
        Me.btnAllFileOpen.UseVisualStyleBackColor = True
        '
        'cmsOpen
        '
        Me.cmsOpen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmOpenAll, Me.tsmOpenClamp})
        Me.cmsOpen.Name = "CMS"
        Me.cmsOpen.Size = New System.Drawing.Size(119, 48)
        '
        'tsmOpenAll
        '
        Me.tsmOpenAll.Checked = True
        Me.tsmOpenAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmOpenAll.Name = "tsmOpenAll"
        Me.tsmOpenAll.Size = New System.Drawing.Size(118, 22)
        Me.tsmOpenAll.Text = "批量打开"
        '
        'tsmOpenClamp
        '
        Me.tsmOpenClamp.Name = "tsmOpenClamp"
        Me.tsmOpenClamp.Size = New System.Drawing.Size(118, 22)
        Me.tsmOpenClamp.Text = "文件夹"
        '
        'lstAllFile
        '
        Me.lstAllFile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAllFile.FormattingEnabled = True
        Me.lstAllFile.ItemHeight = 12
        Me.lstAllFile.Location = New System.Drawing.Point(8, 11)
        Me.lstAllFile.Name = "lstAllFile"
        Me.lstAllFile.Size = New System.Drawing.Size(309, 256)
        Me.lstAllFile.TabIndex = 31
        Me.lstAllFile.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.cbxAllRome2)
        Me.GroupBox7.Controls.Add(Me.cbxAllRome1)
        Me.GroupBox7.Enabled = False
        Me.GroupBox7.Location = New System.Drawing.Point(328, 288)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(146, 32)
        Me.GroupBox7.TabIndex = 79
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "设置"
        '
        'cbxAllRome2
        '
        Me.cbxAllRome2.AutoSize = True
        Me.cbxAllRome2.Checked = True
        Me.cbxAllRome2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxAllRome2.Enabled = False
        Me.cbxAllRome2.Location = New System.Drawing.Point(77, 13)
        Me.cbxAllRome2.Name = "cbxAllRome2"
        Me.cbxAllRome2.Size = New System.Drawing.Size(72, 16)
        Me.cbxAllRome2.TabIndex = 1
        Me.cbxAllRome2.Text = "默认注音"
        Me.cbxAllRome2.UseVisualStyleBackColor = True
        '
        'cbxAllRome1
        '
        Me.cbxAllRome1.AutoSize = True
        Me.cbxAllRome1.Location = New System.Drawing.Point(6, 13)
        Me.cbxAllRome1.Name = "cbxAllRome1"
        Me.cbxAllRome1.Size = New System.Drawing.Size(72, 16)
        Me.cbxAllRome1.TabIndex = 0
        Me.cbxAllRome1.Text = "补充注音"
        Me.cbxAllRome1.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Panel5)
        Me.TabPage13.Location = New System.Drawing.Point(4, 21)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(484, 324)
        Me.TabPage13.TabIndex = 4
        Me.TabPage13.Text = "汉字注音"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.btnZYonekey)
        Me.Panel5.Controls.Add(Me.PicZYHelp)
        Me.Panel5.Controls.Add(Me.BtnHZZYrevise)
        Me.Panel5.Controls.Add(Me.labZYInfo)
        Me.Panel5.Controls.Add(Me.cbxZYSOS)
        Me.Panel5.Controls.Add(Me.cbxZYAuto)
        Me.Panel5.Controls.Add(Me.rbZYTXT)
        Me.Panel5.Controls.Add(Me.rbZYLRC)
        Me.Panel5.Controls.Add(Me.btnZYsave)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.lstZY3)
        Me.Panel5.Controls.Add(Me.btnZYAuto)
        Me.Panel5.Controls.Add(Me.btnZYReset)
        Me.Panel5.Controls.Add(Me.btnZYEnter)
        Me.Panel5.Controls.Add(Me.txtZY2)
        Me.Panel5.Controls.Add(Me.txtZY1)
        Me.Panel5.Controls.Add(Me.rtxtZYtext)
        Me.Panel5.Controls.Add(Me.lstZY2)
        Me.Panel5.Controls.Add(Me.txtZYpath)
        Me.Panel5.Controls.Add(Me.btnZYopen)
        Me.Panel5.Controls.Add(Me.lstZY1)
        Me.Panel5.Controls.Add(Me.cbxZYAutoAdd)
        Me.Panel5.Controls.Add(Me.cbxZYflag)
        Me.Panel5.Controls.Add(Me.GroupBox9)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(484, 325)
        Me.Panel5.TabIndex = 0
        '
        'PicZYHelp
        '
        Me.PicZYHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PicZYHelp.BackgroundImage = CType(resources.GetObject("PicZYHelp.BackgroundImage"), System.Drawing.Image)
        Me.PicZYHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicZYHelp.Location = New System.Drawing.Point(8, 256)
        Me.PicZYHelp.Name = "PicZYHelp"
        Me.PicZYHelp.Size = New System.Drawing.Size(48, 32)
        Me.PicZYHelp.TabIndex = 44
        Me.PicZYHelp.TabStop = False
        Me.ttp.SetToolTip(Me.PicZYHelp, "关于汉字注音的帮助" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "单击放大或缩小图片")
        '
        'BtnHZZYrevise
        '
        Me.BtnHZZYrevise.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnHZZYrevise.Enabled = False
        Me.BtnHZZYrevise.Location = New System.Drawing.Point(455, 130)
        Me.BtnHZZYrevise.Name = "BtnHZZYrevise"
        Me.BtnHZZYrevise.Size = New System.Drawing.Size(21, 21)
        Me.BtnHZZYrevise.TabIndex = 82
        Me.BtnHZZYrevise.Text = "≠"
        Me.ttp.SetToolTip(Me.BtnHZZYrevise, "修正日本汉字")
        Me.BtnHZZYrevise.UseVisualStyleBackColor = True
        '
        'labZYInfo
        '
        Me.labZYInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labZYInfo.AutoSize = True
        Me.labZYInfo.Location = New System.Drawing.Point(358, 39)
        Me.labZYInfo.Name = "labZYInfo"
        Me.labZYInfo.Size = New System.Drawing.Size(65, 12)
        Me.labZYInfo.TabIndex = 42
        Me.labZYInfo.Text = "Info Index"
        Me.labZYInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.labZYInfo.Visible = False
        '
        'cbxZYSOS
        '
        Me.cbxZYSOS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxZYSOS.AutoSize = True
        Me.cbxZYSOS.Location = New System.Drawing.Point(8, 298)
        Me.cbxZYSOS.Name = "cbxZYSOS"
        Me.cbxZYSOS.Size = New System.Drawing.Size(170, 16)
        Me.cbxZYSOS.TabIndex = 90
        Me.cbxZYSOS.Text = "保存且用LRC处理重新打开♪"
        Me.cbxZYSOS.UseVisualStyleBackColor = True
        '
        'cbxZYAuto
        '
        Me.cbxZYAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxZYAuto.AutoSize = True
        Me.cbxZYAuto.Location = New System.Drawing.Point(405, 211)
        Me.cbxZYAuto.Name = "cbxZYAuto"
        Me.cbxZYAuto.Size = New System.Drawing.Size(72, 16)
        Me.cbxZYAuto.TabIndex = 86
        Me.cbxZYAuto.Text = "默认注音"
        Me.ttp.SetToolTip(Me.cbxZYAuto, "谨用!不保证正确率.")
        Me.cbxZYAuto.UseVisualStyleBackColor = True
        '
        'rbZYTXT
        '
        Me.rbZYTXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbZYTXT.AutoSize = True
        Me.rbZYTXT.Checked = True
        Me.rbZYTXT.Location = New System.Drawing.Point(160, 272)
        Me.rbZYTXT.Name = "rbZYTXT"
        Me.rbZYTXT.Size = New System.Drawing.Size(101, 16)
        Me.rbZYTXT.TabIndex = 88
        Me.rbZYTXT.TabStop = True
        Me.rbZYTXT.Text = "保存文件为TXT"
        Me.rbZYTXT.UseVisualStyleBackColor = True
        '
        'rbZYLRC
        '
        Me.rbZYLRC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbZYLRC.AutoSize = True
        Me.rbZYLRC.Location = New System.Drawing.Point(160, 253)
        Me.rbZYLRC.Name = "rbZYLRC"
        Me.rbZYLRC.Size = New System.Drawing.Size(101, 16)
        Me.rbZYLRC.TabIndex = 87
        Me.rbZYLRC.Text = "保存文件为LRC"
        Me.rbZYLRC.UseVisualStyleBackColor = True
        '
        'btnZYsave
        '
        Me.btnZYsave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZYsave.Location = New System.Drawing.Point(186, 294)
        Me.btnZYsave.Name = "btnZYsave"
        Me.btnZYsave.Size = New System.Drawing.Size(75, 23)
        Me.btnZYsave.TabIndex = 89
        Me.btnZYsave.Text = "保存文件"
        Me.btnZYsave.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(265, 218)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "候选项"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(245, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "替换值"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(245, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "选定值"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(245, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "选择源文本"
        '
        'lstZY3
        '
        Me.lstZY3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstZY3.FormattingEnabled = True
        Me.lstZY3.ItemHeight = 12
        Me.lstZY3.Location = New System.Drawing.Point(267, 233)
        Me.lstZY3.Name = "lstZY3"
        Me.lstZY3.ScrollAlwaysVisible = True
        Me.lstZY3.Size = New System.Drawing.Size(210, 88)
        Me.lstZY3.TabIndex = 32
        Me.lstZY3.TabStop = False
        '
        'btnZYAuto
        '
        Me.btnZYAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZYAuto.Location = New System.Drawing.Point(401, 184)
        Me.btnZYAuto.Name = "btnZYAuto"
        Me.btnZYAuto.Size = New System.Drawing.Size(75, 23)
        Me.btnZYAuto.TabIndex = 85
        Me.btnZYAuto.Text = "自动"
        Me.btnZYAuto.UseVisualStyleBackColor = True
        '
        'btnZYReset
        '
        Me.btnZYReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZYReset.Location = New System.Drawing.Point(324, 184)
        Me.btnZYReset.Name = "btnZYReset"
        Me.btnZYReset.Size = New System.Drawing.Size(75, 23)
        Me.btnZYReset.TabIndex = 84
        Me.btnZYReset.Text = "重置"
        Me.btnZYReset.UseVisualStyleBackColor = True
        '
        'btnZYEnter
        '
        Me.btnZYEnter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZYEnter.Enabled = False
        Me.btnZYEnter.Location = New System.Drawing.Point(247, 184)
        Me.btnZYEnter.Name = "btnZYEnter"
        Me.btnZYEnter.Size = New System.Drawing.Size(75, 23)
        Me.btnZYEnter.TabIndex = 83
        Me.btnZYEnter.Text = "注音"
        Me.btnZYEnter.UseVisualStyleBackColor = True
        '
        'txtZY2
        '
        Me.txtZY2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZY2.Location = New System.Drawing.Point(295, 157)
        Me.txtZY2.Name = "txtZY2"
        Me.txtZY2.Size = New System.Drawing.Size(182, 21)
        Me.txtZY2.TabIndex = 81
        '
        'txtZY1
        '
        Me.txtZY1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZY1.Location = New System.Drawing.Point(295, 130)
        Me.txtZY1.Name = "txtZY1"
        Me.txtZY1.ReadOnly = True
        Me.txtZY1.Size = New System.Drawing.Size(157, 21)
        Me.txtZY1.TabIndex = 27
        Me.txtZY1.TabStop = False
        '
        'rtxtZYtext
        '
        Me.rtxtZYtext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtZYtext.DetectUrls = False
        Me.rtxtZYtext.HideSelection = False
        Me.rtxtZYtext.Location = New System.Drawing.Point(247, 54)
        Me.rtxtZYtext.Name = "rtxtZYtext"
        Me.rtxtZYtext.ReadOnly = True
        Me.rtxtZYtext.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtxtZYtext.Size = New System.Drawing.Size(230, 70)
        Me.rtxtZYtext.TabIndex = 26
        Me.rtxtZYtext.TabStop = False
        Me.rtxtZYtext.Text = ""
        Me.ttp.SetToolTip(Me.rtxtZYtext, "将光标定位在此文本框中,按住键盘" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl,使用鼠标滚轮可改变字体大小")
        '
        'lstZY2
        '
        Me.lstZY2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstZY2.FormattingEnabled = True
        Me.lstZY2.ItemHeight = 12
        Me.lstZY2.Location = New System.Drawing.Point(8, 34)
        Me.lstZY2.Name = "lstZY2"
        Me.lstZY2.Size = New System.Drawing.Size(230, 184)
        Me.lstZY2.TabIndex = 22
        Me.lstZY2.TabStop = False
        '
        'txtZYpath
        '
        Me.txtZYpath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZYpath.Location = New System.Drawing.Point(7, 7)
        Me.txtZYpath.Name = "txtZYpath"
        Me.txtZYpath.ReadOnly = True
        Me.txtZYpath.Size = New System.Drawing.Size(379, 21)
        Me.txtZYpath.TabIndex = 25
        Me.txtZYpath.TabStop = False
        '
        'btnZYopen
        '
        Me.btnZYopen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZYopen.Location = New System.Drawing.Point(393, 7)
        Me.btnZYopen.Name = "btnZYopen"
        Me.btnZYopen.Size = New System.Drawing.Size(84, 23)
        Me.btnZYopen.TabIndex = 80
        Me.btnZYopen.Text = "打开"
        Me.btnZYopen.UseVisualStyleBackColor = True
        '
        'lstZY1
        '
        Me.lstZY1.FormattingEnabled = True
        Me.lstZY1.ItemHeight = 12
        Me.lstZY1.Location = New System.Drawing.Point(8, 34)
        Me.lstZY1.Name = "lstZY1"
        Me.lstZY1.Size = New System.Drawing.Size(230, 184)
        Me.lstZY1.TabIndex = 23
        Me.lstZY1.Visible = False
        '
        'cbxZYAutoAdd
        '
        Me.cbxZYAutoAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxZYAutoAdd.AutoSize = True
        Me.cbxZYAutoAdd.Checked = True
        Me.cbxZYAutoAdd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxZYAutoAdd.Enabled = False
        Me.cbxZYAutoAdd.Location = New System.Drawing.Point(327, 211)
        Me.cbxZYAutoAdd.Name = "cbxZYAutoAdd"
        Me.cbxZYAutoAdd.Size = New System.Drawing.Size(72, 16)
        Me.cbxZYAutoAdd.TabIndex = 91
        Me.cbxZYAutoAdd.Text = "忽略现有"
        Me.cbxZYAutoAdd.UseVisualStyleBackColor = True
        '
        'cbxZYflag
        '
        Me.cbxZYflag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbxZYflag.AutoSize = True
        Me.cbxZYflag.Checked = True
        Me.cbxZYflag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxZYflag.Location = New System.Drawing.Point(62, 224)
        Me.cbxZYflag.Name = "cbxZYflag"
        Me.cbxZYflag.Size = New System.Drawing.Size(96, 16)
        Me.cbxZYflag.TabIndex = 93
        Me.cbxZYflag.Text = "注音跳跃标记"
        Me.ttp.SetToolTip(Me.cbxZYflag, "ジャンパーフラッグ")
        Me.cbxZYflag.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.cmbZYflag2)
        Me.GroupBox9.Controls.Add(Me.cmbZYflag1)
        Me.GroupBox9.Controls.Add(Me.rbZYflag1)
        Me.GroupBox9.Controls.Add(Me.rbZYflag2)
        Me.GroupBox9.Location = New System.Drawing.Point(62, 233)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(92, 59)
        Me.GroupBox9.TabIndex = 92
        Me.GroupBox9.TabStop = False
        '
        'cmbZYflag2
        '
        Me.cmbZYflag2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZYflag2.FormattingEnabled = True
        Me.cmbZYflag2.Items.AddRange(New Object() {"【】", "〖〗", "『』", "「」", "≮≯", "()", "[]", "{}", "<>", "（）", "｛｝", "［］", "〈〉", "〔〕", "《》"})
        Me.cmbZYflag2.Location = New System.Drawing.Point(20, 36)
        Me.cmbZYflag2.Name = "cmbZYflag2"
        Me.cmbZYflag2.Size = New System.Drawing.Size(66, 20)
        Me.cmbZYflag2.TabIndex = 22
        Me.ttp.SetToolTip(Me.cmbZYflag2, "以这两个字符进行分隔,本行中包括这两个字符之间的所有字符全部")
        '
        'cmbZYflag1
        '
        Me.cmbZYflag1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZYflag1.FormattingEnabled = True
        Me.cmbZYflag1.Items.AddRange(New Object() {"/", "／", "\", "＼", "｜", "‖", "【", "〖", "『", "「", "≮", "(", "[", "{", "<", "（", "｛", "［", "〈", "〔", "《"})
        Me.cmbZYflag1.Location = New System.Drawing.Point(20, 11)
        Me.cmbZYflag1.Name = "cmbZYflag1"
        Me.cmbZYflag1.Size = New System.Drawing.Size(66, 20)
        Me.cmbZYflag1.TabIndex = 21
        Me.ttp.SetToolTip(Me.cmbZYflag1, "以该字符进行分隔,本行中包括该字符以后的所有字符全部")
        '
        'rbZYflag1
        '
        Me.rbZYflag1.AutoSize = True
        Me.rbZYflag1.Location = New System.Drawing.Point(4, 14)
        Me.rbZYflag1.Name = "rbZYflag1"
        Me.rbZYflag1.Size = New System.Drawing.Size(14, 13)
        Me.rbZYflag1.TabIndex = 23
        Me.rbZYflag1.UseVisualStyleBackColor = True
        '
        'rbZYflag2
        '
        Me.rbZYflag2.AutoSize = True
        Me.rbZYflag2.Checked = True
        Me.rbZYflag2.Location = New System.Drawing.Point(4, 38)
        Me.rbZYflag2.Name = "rbZYflag2"
        Me.rbZYflag2.Size = New System.Drawing.Size(14, 13)
        Me.rbZYflag2.TabIndex = 24
        Me.rbZYflag2.TabStop = True
        Me.rbZYflag2.UseVisualStyleBackColor = True
        '
        'TabDebug
        '
        Me.TabDebug.Controls.Add(Me.Panel6)
        Me.TabDebug.Location = New System.Drawing.Point(4, 21)
        Me.TabDebug.Name = "TabDebug"
        Me.TabDebug.Size = New System.Drawing.Size(484, 324)
        Me.TabDebug.TabIndex = 5
        Me.TabDebug.Text = "デバッグ"
        Me.TabDebug.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.lstDebugFilelist)
        Me.Panel6.Controls.Add(Me.rbDebugOutputSearch)
        Me.Panel6.Controls.Add(Me.rbDebugPhonetic)
        Me.Panel6.Controls.Add(Me.rbDebugDataCheckSelf)
        Me.Panel6.Controls.Add(Me.rbDebugSuperfluousCheck)
        Me.Panel6.Controls.Add(Me.rbDebugGeneralAnalyse)
        Me.Panel6.Controls.Add(Me.rbDebugGeneralProduce)
        Me.Panel6.Controls.Add(Me.rbDebugWord)
        Me.Panel6.Controls.Add(Me.btnDebugListClear)
        Me.Panel6.Controls.Add(Me.btnDebugAnalysis)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.rbDebugAlphabet)
        Me.Panel6.Controls.Add(Me.btnDebugOpenFile)
        Me.Panel6.Controls.Add(Me.txtDebugBasePath)
        Me.Panel6.Controls.Add(Me.btnDebugOpenBase)
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(484, 325)
        Me.Panel6.TabIndex = 0
        '
        'lstDebugFilelist
        '
        Me.lstDebugFilelist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstDebugFilelist.FormattingEnabled = True
        Me.lstDebugFilelist.ItemHeight = 12
        Me.lstDebugFilelist.Location = New System.Drawing.Point(98, 34)
        Me.lstDebugFilelist.Name = "lstDebugFilelist"
        Me.lstDebugFilelist.Size = New System.Drawing.Size(288, 196)
        Me.lstDebugFilelist.TabIndex = 32
        Me.lstDebugFilelist.TabStop = False
        '
        'rbDebugOutputSearch
        '
        Me.rbDebugOutputSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugOutputSearch.AutoSize = True
        Me.rbDebugOutputSearch.Location = New System.Drawing.Point(323, 267)
        Me.rbDebugOutputSearch.Name = "rbDebugOutputSearch"
        Me.rbDebugOutputSearch.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugOutputSearch.TabIndex = 45
        Me.rbDebugOutputSearch.TabStop = True
        Me.rbDebugOutputSearch.Text = "导出匹配数据文本・㍿"
        Me.ttp.SetToolTip(Me.rbDebugOutputSearch, "效:搜索文章中包含指定文本的行." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:多输入→多输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式如下(基于Base):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "行A(包含指定文本)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "行B(包含指定文本)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "……" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:每行文本中都包含了指定字符;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   指定字符由Base提供(每一行);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Base每行" & _
                "都作独立文件输出.")
        Me.rbDebugOutputSearch.UseVisualStyleBackColor = True
        '
        'rbDebugPhonetic
        '
        Me.rbDebugPhonetic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugPhonetic.AutoSize = True
        Me.rbDebugPhonetic.Location = New System.Drawing.Point(323, 245)
        Me.rbDebugPhonetic.Name = "rbDebugPhonetic"
        Me.rbDebugPhonetic.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugPhonetic.TabIndex = 44
        Me.rbDebugPhonetic.TabStop = True
        Me.rbDebugPhonetic.Text = "扩充注音库数据-注音"
        Me.ttp.SetToolTip(Me.rbDebugPhonetic, "效:分析文章中未收入的注音汉字." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:多输入→单输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式如下(不基于Base):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "字(" & _
                "音)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "字(音)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "……" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:每行只有一个字(带注音).")
        Me.rbDebugPhonetic.UseVisualStyleBackColor = True
        '
        'rbDebugDataCheckSelf
        '
        Me.rbDebugDataCheckSelf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugDataCheckSelf.AutoSize = True
        Me.rbDebugDataCheckSelf.Location = New System.Drawing.Point(180, 289)
        Me.rbDebugDataCheckSelf.Name = "rbDebugDataCheckSelf"
        Me.rbDebugDataCheckSelf.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugDataCheckSelf.TabIndex = 43
        Me.rbDebugDataCheckSelf.TabStop = True
        Me.rbDebugDataCheckSelf.Text = "汉字/注音库数据自检"
        Me.ttp.SetToolTip(Me.rbDebugDataCheckSelf, "效:冗余项检测,与自身比较" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:单输入→单输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式(不基于Base):普通文本." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:F" & _
                "ile为源库中BCD列/B列/D列/F列.")
        Me.rbDebugDataCheckSelf.UseVisualStyleBackColor = True
        '
        'rbDebugSuperfluousCheck
        '
        Me.rbDebugSuperfluousCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugSuperfluousCheck.AutoSize = True
        Me.rbDebugSuperfluousCheck.Location = New System.Drawing.Point(37, 289)
        Me.rbDebugSuperfluousCheck.Name = "rbDebugSuperfluousCheck"
        Me.rbDebugSuperfluousCheck.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugSuperfluousCheck.TabIndex = 42
        Me.rbDebugSuperfluousCheck.TabStop = True
        Me.rbDebugSuperfluousCheck.Text = "汉字/注音库冗余检测"
        Me.ttp.SetToolTip(Me.rbDebugSuperfluousCheck, "效:冗余项检测,与Base比较." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:单输入→单输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式(基于Base):普通文本." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:B" & _
                "ase为源库中BCD列/B列/D列/F列;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   File为源库中BCD列/B列/D列/F列.")
        Me.rbDebugSuperfluousCheck.UseVisualStyleBackColor = True
        '
        'rbDebugGeneralAnalyse
        '
        Me.rbDebugGeneralAnalyse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugGeneralAnalyse.AutoSize = True
        Me.rbDebugGeneralAnalyse.Location = New System.Drawing.Point(180, 267)
        Me.rbDebugGeneralAnalyse.Name = "rbDebugGeneralAnalyse"
        Me.rbDebugGeneralAnalyse.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugGeneralAnalyse.TabIndex = 41
        Me.rbDebugGeneralAnalyse.TabStop = True
        Me.rbDebugGeneralAnalyse.Text = "分析注音库通用字/词"
        Me.ttp.SetToolTip(Me.rbDebugGeneralAnalyse, "效:行文本中包含通用字的文本." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:单输入→单输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式(基于Base):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """汉字词组""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """汉字词组"",""汉字词组""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "……" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "即,生成汉字库通用字/词的File格式." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:源文本用原" & _
                "注音库中B列的数据;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   该词必须为日本汉字;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   该词必须包含通用字(需库支持);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   目前只支持分析包括两个通用字.")
        Me.rbDebugGeneralAnalyse.UseVisualStyleBackColor = True
        '
        'rbDebugGeneralProduce
        '
        Me.rbDebugGeneralProduce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugGeneralProduce.AutoSize = True
        Me.rbDebugGeneralProduce.Location = New System.Drawing.Point(37, 267)
        Me.rbDebugGeneralProduce.Name = "rbDebugGeneralProduce"
        Me.rbDebugGeneralProduce.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugGeneralProduce.TabIndex = 40
        Me.rbDebugGeneralProduce.TabStop = True
        Me.rbDebugGeneralProduce.Text = "生成汉字库通用字/词"
        Me.ttp.SetToolTip(Me.rbDebugGeneralProduce, "效:行文本中包含通用字的文本." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:单输入→单输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式(不基于Base):Base内部格式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:源文本用原汉字库中F列的数据;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   该词必须为日本汉字;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   该词必须包含通用字(需库支持);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   目前只支持分析包括两个通用字;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   包括三个以上通用字(含3个)需自行分析.")
        Me.rbDebugGeneralProduce.UseVisualStyleBackColor = True
        '
        'rbDebugWord
        '
        Me.rbDebugWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugWord.AutoSize = True
        Me.rbDebugWord.Location = New System.Drawing.Point(180, 245)
        Me.rbDebugWord.Name = "rbDebugWord"
        Me.rbDebugWord.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugWord.TabIndex = 39
        Me.rbDebugWord.Text = "扩充注音库数据-汉字"
        Me.ttp.SetToolTip(Me.rbDebugWord, "效:分析文章中未收入Base的字." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:多输入→单输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式如下(基于Base):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "字" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "字" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "……" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:B" & _
                "ase基本为注音库的B列;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   每行只有一个字;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   字必须为日本汉字;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   分析过程中词拆成单字.")
        Me.rbDebugWord.UseVisualStyleBackColor = True
        '
        'btnDebugListClear
        '
        Me.btnDebugListClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDebugListClear.Location = New System.Drawing.Point(393, 65)
        Me.btnDebugListClear.Name = "btnDebugListClear"
        Me.btnDebugListClear.Size = New System.Drawing.Size(84, 23)
        Me.btnDebugListClear.TabIndex = 38
        Me.btnDebugListClear.TabStop = False
        Me.btnDebugListClear.Text = "クリア"
        Me.btnDebugListClear.UseVisualStyleBackColor = True
        '
        'btnDebugAnalysis
        '
        Me.btnDebugAnalysis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDebugAnalysis.Location = New System.Drawing.Point(393, 295)
        Me.btnDebugAnalysis.Name = "btnDebugAnalysis"
        Me.btnDebugAnalysis.Size = New System.Drawing.Size(84, 23)
        Me.btnDebugAnalysis.TabIndex = 37
        Me.btnDebugAnalysis.TabStop = False
        Me.btnDebugAnalysis.Text = "アナリシス"
        Me.btnDebugAnalysis.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "ファイルリスト"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "データベース"
        '
        'rbDebugAlphabet
        '
        Me.rbDebugAlphabet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbDebugAlphabet.AutoSize = True
        Me.rbDebugAlphabet.Location = New System.Drawing.Point(37, 245)
        Me.rbDebugAlphabet.Name = "rbDebugAlphabet"
        Me.rbDebugAlphabet.Size = New System.Drawing.Size(137, 16)
        Me.rbDebugAlphabet.TabIndex = 34
        Me.rbDebugAlphabet.Text = "扩充注音库数据-组词"
        Me.ttp.SetToolTip(Me.rbDebugAlphabet, "效:分析文章中未收入Base的词." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文件关系:多输入→单输出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输出格式如下(基于Base):" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "文本" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "字" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "……" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:B" & _
                "ase基本为注音库的B列;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   每行只有一个字或一个词;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   字或词必须为日本汉字;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   分析过程中词优先于单字.")
        Me.rbDebugAlphabet.UseVisualStyleBackColor = True
        '
        'btnDebugOpenFile
        '
        Me.btnDebugOpenFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDebugOpenFile.Location = New System.Drawing.Point(393, 36)
        Me.btnDebugOpenFile.Name = "btnDebugOpenFile"
        Me.btnDebugOpenFile.Size = New System.Drawing.Size(84, 23)
        Me.btnDebugOpenFile.TabIndex = 33
        Me.btnDebugOpenFile.TabStop = False
        Me.btnDebugOpenFile.Text = "オープン"
        Me.btnDebugOpenFile.UseVisualStyleBackColor = True
        '
        'txtDebugBasePath
        '
        Me.txtDebugBasePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDebugBasePath.Location = New System.Drawing.Point(98, 7)
        Me.txtDebugBasePath.Name = "txtDebugBasePath"
        Me.txtDebugBasePath.ReadOnly = True
        Me.txtDebugBasePath.Size = New System.Drawing.Size(288, 21)
        Me.txtDebugBasePath.TabIndex = 27
        Me.txtDebugBasePath.TabStop = False
        '
        'btnDebugOpenBase
        '
        Me.btnDebugOpenBase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDebugOpenBase.Location = New System.Drawing.Point(393, 7)
        Me.btnDebugOpenBase.Name = "btnDebugOpenBase"
        Me.btnDebugOpenBase.Size = New System.Drawing.Size(84, 23)
        Me.btnDebugOpenBase.TabIndex = 26
        Me.btnDebugOpenBase.TabStop = False
        Me.btnDebugOpenBase.Text = "ベース"
        Me.ttp.SetToolTip(Me.btnDebugOpenBase, "Base的内容格式如下:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """文本"",""文本""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """文本""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """" & _
                "字"",""文本""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "……" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "注:每行可由一个或多个字词组成;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   每组字或词用半角引号括起来;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   每组字或词间用半角逗号分隔.")
        Me.btnDebugOpenBase.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(202, 194)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "转换前"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 21)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(202, 194)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "转换后"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'ttp
        '
        Me.ttp.AutoPopDelay = 8000
        Me.ttp.InitialDelay = 500
        Me.ttp.ReshowDelay = 50
        '
        'tmrOpen
        '
        Me.tmrOpen.Interval = 80
        '
        'sst
        '
        Me.sst.AllowMerge = False
        Me.sst.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton1, Me.tslInfo, Me.pbr})
        Me.sst.Location = New System.Drawing.Point(0, 348)
        Me.sst.Name = "sst"
        Me.sst.Size = New System.Drawing.Size(490, 22)
        Me.sst.TabIndex = 2
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MD5ToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = My.Resources.Resources.LRC仮名SplashScreen
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 20)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        '
        'MD5ToolStripMenuItem
        '
        Me.MD5ToolStripMenuItem.Name = "MD5ToolStripMenuItem"
        Me.MD5ToolStripMenuItem.Size = New System.Drawing.Size(274, 22)
        Me.MD5ToolStripMenuItem.Text = "MD5校验码命名模式[限批量转换/独占]"
        '
        'tslInfo
        '
        Me.tslInfo.Name = "tslInfo"
        Me.tslInfo.Size = New System.Drawing.Size(341, 17)
        Me.tslInfo.Spring = True
        Me.tslInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbr
        '
        Me.pbr.Name = "pbr"
        Me.pbr.Size = New System.Drawing.Size(100, 16)
        Me.pbr.ToolTipText = "㍿FenviVik"
        '
        'btnZYonekey
        '
        Me.btnZYonekey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZYonekey.Location = New System.Drawing.Point(186, 224)
        Me.btnZYonekey.Name = "btnZYonekey"
        Me.btnZYonekey.Size = New System.Drawing.Size(75, 23)
        Me.btnZYonekey.TabIndex = 94
        Me.btnZYonekey.Text = "一键注音"
        Me.ttp.SetToolTip(Me.btnZYonekey, "针对全文进行一键注音" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "此注音方法速度比较慢" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "全部汉字都是注音目标")
        Me.btnZYonekey.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 370)
        Me.Controls.Add(Me.sst)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmMain"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lrc Kana Tools"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.spcKana.Panel1.ResumeLayout(False)
        Me.spcKana.Panel2.ResumeLayout(False)
        Me.spcKana.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.spcRome.Panel1.ResumeLayout(False)
        Me.spcRome.Panel2.ResumeLayout(False)
        Me.spcRome.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.cmsChange.ResumeLayout(False)
        Me.cmsOpen.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PicZYHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabDebug.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.sst.ResumeLayout(False)
        Me.sst.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
