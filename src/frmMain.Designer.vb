<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents sfdlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents ofdlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents ofdlgAll As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cbxTextToKana As System.Windows.Forms.CheckBox
    Friend WithEvents rbTextTXT As System.Windows.Forms.RadioButton
    Friend WithEvents btnTextChange As System.Windows.Forms.Button
    Friend WithEvents cbxTextToRome As System.Windows.Forms.CheckBox
    Friend WithEvents rbTextLRC As System.Windows.Forms.RadioButton
    Friend WithEvents btnTextSave As System.Windows.Forms.Button
    Friend WithEvents txtTextPath As System.Windows.Forms.TextBox
    Friend WithEvents btnTextOpen As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lstText1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lstText2 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxTextText As System.Windows.Forms.CheckBox
    Friend WithEvents cbxTextTime As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTextDel0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbTextDel2 As System.Windows.Forms.ComboBox
    Friend WithEvents rbTextDel2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbTextDel1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbTextDel1 As System.Windows.Forms.ComboBox
    Friend WithEvents rtxtText As System.Windows.Forms.RichTextBox
    Friend WithEvents cbxKanaToRome As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents rbKana0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbKana2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbKana1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents rbHorn0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHorn2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHorn1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnKanaChange As System.Windows.Forms.Button
    Friend WithEvents lstKana1 As System.Windows.Forms.ListBox
    Friend WithEvents lstKana2 As System.Windows.Forms.ListBox
    Friend WithEvents rbKanaTXT As System.Windows.Forms.RadioButton
    Friend WithEvents rbKanaLRC As System.Windows.Forms.RadioButton
    Friend WithEvents btnKanaSave As System.Windows.Forms.Button
    Friend WithEvents txtKanaPath As System.Windows.Forms.TextBox
    Friend WithEvents btnKanaOpen As System.Windows.Forms.Button
    Friend WithEvents rtxtKanaText As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnRomeChange As System.Windows.Forms.Button
    Friend WithEvents btnRomeDel As System.Windows.Forms.Button
    Friend WithEvents lstRome1 As System.Windows.Forms.ListBox
    Friend WithEvents lstRome2 As System.Windows.Forms.ListBox
    Friend WithEvents rbRomeTXT As System.Windows.Forms.RadioButton
    Friend WithEvents rbRomeLRC As System.Windows.Forms.RadioButton
    Friend WithEvents btnRomeSave As System.Windows.Forms.Button
    Friend WithEvents txtRomePath As System.Windows.Forms.TextBox
    Friend WithEvents btnRomeOpen As System.Windows.Forms.Button
    Friend WithEvents rtxtRome As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnAllListClear As System.Windows.Forms.Button
    Friend WithEvents btnAllChange As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents rbAllKana0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllKana2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllKana1 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents rbAllHorn0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllHorn2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllHorn1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxAllText As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllTime As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAllDel0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAllDel2 As System.Windows.Forms.ComboBox
    Friend WithEvents rbAllDel2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllDel1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAllDel1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnAllListOut As System.Windows.Forms.Button
    Friend WithEvents btnAllFileOpen As System.Windows.Forms.Button
    Friend WithEvents lstAllFile As System.Windows.Forms.ListBox
    Friend WithEvents cbxAllmodRome As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllmodKana As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllmodText As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllFind As System.Windows.Forms.CheckBox
    Friend WithEvents txtAllFind2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAllFind1 As System.Windows.Forms.TextBox
    Friend WithEvents cbxTextFind As System.Windows.Forms.CheckBox
    Friend WithEvents txtTextFind2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTextFind1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxTextTG As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllTG As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lstZY1 As System.Windows.Forms.ListBox
    Friend WithEvents lstZY2 As System.Windows.Forms.ListBox
    Friend WithEvents txtZYpath As System.Windows.Forms.TextBox
    Friend WithEvents btnZYopen As System.Windows.Forms.Button
    Friend WithEvents rtxtZYtext As System.Windows.Forms.RichTextBox
    Friend WithEvents txtZY2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZY1 As System.Windows.Forms.TextBox
    Friend WithEvents btnZYAuto As System.Windows.Forms.Button
    Friend WithEvents btnZYReset As System.Windows.Forms.Button
    Friend WithEvents btnZYEnter As System.Windows.Forms.Button
    Friend WithEvents lstZY3 As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxZYAuto As System.Windows.Forms.CheckBox
    Friend WithEvents rbZYTXT As System.Windows.Forms.RadioButton
    Friend WithEvents rbZYLRC As System.Windows.Forms.RadioButton
    Friend WithEvents btnZYsave As System.Windows.Forms.Button
    Friend WithEvents cbxZYSOS As System.Windows.Forms.CheckBox
    Friend WithEvents labZYInfo As System.Windows.Forms.Label
    Friend WithEvents ttp As System.Windows.Forms.ToolTip
    Friend WithEvents cbxTextToHZZY As System.Windows.Forms.CheckBox
    Friend WithEvents tmrOpen As System.Windows.Forms.Timer
    Friend WithEvents BtnHZZYrevise As System.Windows.Forms.Button
    Friend WithEvents sst As System.Windows.Forms.StatusStrip
    Friend WithEvents tslInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pbr As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents cbxTextWord As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllWord As System.Windows.Forms.CheckBox
    Friend WithEvents PicZYHelp As System.Windows.Forms.PictureBox
    Friend WithEvents TabDebug As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtDebugBasePath As System.Windows.Forms.TextBox
    Friend WithEvents btnDebugOpenBase As System.Windows.Forms.Button
    Friend WithEvents btnDebugOpenFile As System.Windows.Forms.Button
    Friend WithEvents lstDebugFilelist As System.Windows.Forms.ListBox
    Friend WithEvents rbDebugAlphabet As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnDebugAnalysis As System.Windows.Forms.Button
    Friend WithEvents btnDebugListClear As System.Windows.Forms.Button
    Friend WithEvents btnAllOpenMod As System.Windows.Forms.Button
    Friend WithEvents cmsOpen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmOpenAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmOpenClamp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fbdAll As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cbxTextEmpty As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllEmpty As System.Windows.Forms.CheckBox
    Friend WithEvents rbDebugWord As System.Windows.Forms.RadioButton
    Friend WithEvents rbDebugGeneralProduce As System.Windows.Forms.RadioButton
    Friend WithEvents rbDebugSuperfluousCheck As System.Windows.Forms.RadioButton
    Friend WithEvents rbDebugGeneralAnalyse As System.Windows.Forms.RadioButton
    Friend WithEvents btnAllChangeMod As System.Windows.Forms.Button
    Friend WithEvents cmsChange As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tmsChangeFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmsRenameFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbDebugDataCheckSelf As System.Windows.Forms.RadioButton
    Friend WithEvents spcKana As System.Windows.Forms.SplitContainer
    Friend WithEvents spcRome As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxRome2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxRome1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllRome2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllRome1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbxZYAutoAdd As System.Windows.Forms.CheckBox
    Friend WithEvents rbDebugPhonetic As System.Windows.Forms.RadioButton
    Friend WithEvents cbxTextSeparate As System.Windows.Forms.CheckBox
    Friend WithEvents cbxAllSeparate As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxZYflag As System.Windows.Forms.CheckBox
    Friend WithEvents cmbZYflag2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbZYflag1 As System.Windows.Forms.ComboBox
    Friend WithEvents rbZYflag1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZYflag2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDebugOutputSearch As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents MD5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnZYonekey As System.Windows.Forms.Button

End Class
