' Drives the main window of a lyric tool: each tab loads a file into a source list, converts it
' into a result list through module routines, and saves the result under a name built from
' FilePath, FileName and a marker for that tab. Each convert button disables its tab's panel while
' the work runs, and the closing handler refuses a user close while any of the five panels is
' disabled. A conversion can copy its output into the next tab's source list, so the text, kana
' and phonetic steps can be chained in one click. The batch tab builds its file list either from
' picked files or from a whole folder tree. The open mode and the processing mode are kept in the
' button text and in the check marks of two context menus. Form load sets dialog filters and
' default delimiters, and the tmrOpen Tick handler then disposes the splash screen and brings the
' window to full opacity.
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "窗体设置"
    ''' <summary>
    ''' Panels are disabled while a conversion runs, so a close by the user is cancelled until all
    ''' five panels are enabled again; closes for any other reason, such as Windows shutting down,
    ''' go through.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            ' The And of the five flags turns False as soon as one panel is disabled; e.g. Panel3
            ' switched off during a phonetic conversion is enough to cancel the close.
            If (Panel1.Enabled And Panel2.Enabled _
            And Panel3.Enabled And Panel4.Enabled _
            And Panel5.Enabled) = False Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up the dialogs, the default delimiters and the history tab, and enables the splash
    ''' screen's timer as the last step.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '窗体-------------------------------------
        '设置图标
        Me.Icon = My.Resources.LRC仮名ICON

        '文件对话框---------------------------------------------------------
        '打开文件
        ofdlg.Filter = "所有支持文件(*.lrc;*.rtf;*.txt)|*.lrc;*.rtf;*.txt|同步歌词文件(*.lrc)|*.lrc|Rich Text Format(*.rtf)|*.rtf|纯文本文件(*.txt)|*.txt"
        ' Both open dialogs start in the program folder; ofdlg serves the single-file tabs, while
        ' ofdlgAll serves the batch tab and so allows several files at once.
        ofdlg.InitialDirectory = Application.StartupPath
        ofdlg.Multiselect = False
        ofdlgAll.Filter = "所有支持文件(*.lrc;*.rtf;*.txt)|*.lrc;*.rtf;*.txt|同步歌词文件(*.lrc)|*.lrc|Rich Text Format(*.rtf)|*.rtf|纯文本文件(*.txt)|*.txt"
        ofdlgAll.InitialDirectory = Application.StartupPath
        ofdlgAll.Multiselect = True

        '浏览文件夹
        fbdAll.RootFolder = Environment.SpecialFolder.Desktop
        fbdAll.ShowNewFolderButton = True

        '文本-------------------------------------
        cmbTextDel1.Text = "/"
        ' The text tab and the batch tab start with the same pair of delimiters, a slash and a
        ' bracket pair, and the ZY flags get the same two defaults.
        cmbAllDel1.Text = "/"
        cmbTextDel2.Text = "〖〗"
        cmbAllDel2.Text = "〖〗"
        cmbZYflag1.Text = "/"
        cmbZYflag2.Text = "〖〗"
        '保存文件
        sfdlg.AddExtension = True
        ' Filter index 1 is .txt and index 2 is .lrc; AddExtension appends the selected one when
        ' the user types a bare name.
        sfdlg.Filter = "纯文本文件(*.txt)|*.txt|同步歌词文件(*.lrc)|*.lrc"
        sfdlg.InitialDirectory = Application.StartupPath
        '标题-------------------------------------
        Me.Text = ("♠L♣R♥C♦ ♪Kana♫ Tools‼ - belvaza")
        TabDebug.Text = "ヒストリー"
        ' With /debug on the command line, Debug_Load runs first; the history list below is filled
        ' only when DebugMode is False after that.
        If My.Application.CommandLineArgs.Contains("/debug") Then Debug_Load(Me)
        If DebugMode = False Then       '调试模式-----------------------------
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Readme.txt") = True Then
                ' Readme.txt is read as GB2312, one list item per line; the list then fills the
                ' tab and the analysis button is hidden.
                Dim s As New StreamReader(Application.StartupPath & "\Readme.txt", System.Text.Encoding.GetEncoding("GB2312"))
                While s.EndOfStream = False
                    lstDebugFilelist.Items.Add(s.ReadLine)
                End While
                s.Close()
                s.Dispose()
            Else
                lstDebugFilelist.Items.Add("未发现历史版本文件!")
            End If
            lstDebugFilelist.Dock = DockStyle.Fill
            btnDebugAnalysis.Visible = False
        End If
        ' Enabling the splash screen's timer is the last step of loading.
        frmSplashScreen.tmrOpen.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick disposes the splash form and raises Opacity, and the progress bar shows the
    ''' opacity as a percentage; once it reaches 1, the timer stops and the status reads ready.
    ''' </summary>
    Private Sub tmrOpen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpen.Tick
        frmSplashScreen.Dispose()
        If Opacity < 1 Then
            ' Form.Opacity is capped at 1.0, so adding 1 reaches full opacity in a single tick:
            ' starting from 0, the bar shows 100 and the next tick takes the Else branch.
            Opacity += 1
            pbr.Value = Int(Opacity * 100)
            tslInfo.Text = pbr.Value & "%"
        Else
            ' The timer is disabled and disposed, so this start-up sequence runs only once.
            tmrOpen.Enabled = False
            tmrOpen.Dispose()
            Me.Refresh()
            pbr.Value = 0
            tslInfo.Text = "就绪"
        End If
    End Sub
#End Region

#Region "文本选项卡"
    '文本选项卡----------------------------------------------------------------------
    Private Sub btnTextOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextOpen.Click
        '打开文件
        If ofdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtTextPath.Text = ofdlg.FileName
            ' The three buttons stay disabled while FileTextOpen fills the tab, so no save or
            ' convert can start on a half-loaded file.
            btnTextOpen.Enabled = False
            btnTextSave.Enabled = False
            btnTextChange.Enabled = False
            FileTextOpen(txtTextPath.Text, Me)
            btnTextOpen.Enabled = True
            btnTextSave.Enabled = True
            btnTextChange.Enabled = True
        End If
    End Sub

    Private Sub btnTextSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextSave.Click
        ' Saving needs a result in lstText2 and a source path. FileNameAnalyse splits the path
        ' into the shared FilePath and FileName, which build the output name.
        If lstText2.Items.Count <> 0 And txtTextPath.Text <> "" Then
            Dim sTextFlag As String
            '保存文件-------------------------------------------------------------------
            If rbTextLRC.Checked = True Then
                sTextFlag = ".lrc"
            Else
                sTextFlag = ".txt"
            End If
            If txtTextPath.Text <> "" Then
                FileNameAnalyse(txtTextPath.Text, "")
                ' The output name is FilePath, the ★ marker, FileName and the chosen extension;
                ' e.g. with LRC checked the extension is .lrc, otherwise .txt.
                FileTextSave(FilePath & "★" & FileName & sTextFlag, Me)
            End If
            MessageBox.Show("文件保存在" & FilePath & "★" & FileName & sTextFlag)
        End If
    End Sub

    ''' <summary>
    ''' Selecting a line in either list shows it in the shared preview box, so the last click
    ''' decides what the box holds.
    ''' </summary>
    Private Sub lstText1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstText1.SelectedIndexChanged
        rtxtText.Text = lstText1.Text
    End Sub

    Private Sub lstText2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstText2.SelectedIndexChanged
        rtxtText.Text = lstText2.Text
    End Sub

    Private Sub rbTextDel0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTextDel0.Click
        rbTextDel1.Checked = False
        rbTextDel2.Checked = False
    End Sub

    ''' <summary>
    ''' TG and Word can only be set while Text is checked.
    ''' </summary>
    Private Sub cbxTextText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextText.CheckedChanged
        cbxTextTG.Enabled = cbxTextText.Checked
        cbxTextWord.Enabled = cbxTextText.Checked
    End Sub

    ''' <summary>
    ''' Converts lstText1 into lstText2, then copies the result into the kana, phonetic and ZY tabs,
    ''' in that order, for each of their checkboxes that is ticked.
    ''' </summary>
    Private Sub btnTextChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextChange.Click
        If txtTextPath.Text <> "" Then
            ' Disabling Panel1 blocks further input and, through the FormClosing check, any user
            ' close; DoEvents lets the status text paint before the long call.
            Panel1.Enabled = False
            tslInfo.Text = "ＬＲＣ处理."
            Application.DoEvents()
            ' The delimiters are passed as the combo texts, so a delimiter the user types in is
            ' used as it stands.
            Mod_Change_Text(lstText1, lstText2, Me.cmbTextDel1.Text, Me.cmbTextDel2.Text, cbxTextTime, _
            Me.cbxTextText, Me.rbTextDel1, Me.rbTextDel2, Me.cbxTextFind, Me.txtTextFind1, Me.txtTextFind2, _
            Me.cbxTextTG, Me.cbxTextWord, Me.cbxTextEmpty, Me.cbxTextSeparate)
            If cbxTextToKana.Checked = True Then
                Move_To_Kana(lstText2, lstKana1, txtTextPath.Text)
            End If
            If cbxTextToRome.Checked = True Then
                Move_To_Rome(lstText2, lstRome1, txtTextPath.Text)
            End If
            If cbxTextToHZZY.Checked = True Then
                ' When new ZY input arrives, the ZY editor boxes and the shared zyStrX and zyStrY
                ' positions are reset to 0, so no old position points into the new list.
                Move_To_HZZY(lstText2, lstZY1, lstZY2, txtTextPath.Text)
                rtxtZYtext.Text = ""
                txtZY1.Text = ""
                txtZY2.Text = ""
                zyStrX = 0
                zyStrY = 0
                ' The label joins the selected index, X and Y with slashes; with no selection it
                ' reads -1/0/0.
                labZYInfo.Text = lstZY2.SelectedIndex & "/" & zyStrX & "/" & zyStrY
            End If
            tslInfo.Text = "就绪"
            Panel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking a delimiter combo selects the matching delete option, so picking a delimiter also
    ''' turns it on.
    ''' </summary>
    Private Sub cmbTextDel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTextDel1.Click
        rbTextDel1.Checked = True
    End Sub

    Private Sub cmbTextDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTextDel2.Click
        rbTextDel2.Checked = True
    End Sub

    Private Sub cbxTextFind_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextFind.CheckedChanged
        txtTextFind1.Enabled = cbxTextFind.Checked
        txtTextFind2.Enabled = cbxTextFind.Checked
    End Sub

    ''' <summary>
    ''' With separation on, the delimiter options read "ignore" instead of "remove"; only the labels
    ''' change here, and Mod_Change_Text receives the checkbox itself.
    ''' </summary>
    Private Sub cbxTextSeparate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextSeparate.CheckedChanged
        If cbxTextSeparate.Checked = True Then
            rbTextDel1.Text = "忽略"
            rbTextDel2.Text = "忽略"
        Else
            rbTextDel1.Text = "去掉"
            rbTextDel2.Text = "去掉"
        End If
    End Sub
#End Region

#Region "音标选项卡"
    ' 音标选项卡-------------------------------------------------------------------
    Private Sub btnRomeOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRomeOpen.Click
        '打开文件
        If ofdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRomePath.Text = ofdlg.FileName
            btnRomeOpen.Enabled = False
            btnRomeSave.Enabled = False
            btnRomeChange.Enabled = False
            ' The buttons are held off while FileRomeOpen loads, as on the text tab.
            FileRomeOpen(txtRomePath.Text, Me)
            btnRomeOpen.Enabled = True
            btnRomeSave.Enabled = True
            btnRomeChange.Enabled = True
        End If
    End Sub

    Private Sub btnRomeSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRomeSave.Click
        If lstRome2.Items.Count <> 0 And txtRomePath.Text <> "" Then  '保存文件
            Dim sRomeFlag As String
            If rbRomeLRC.Checked = True Then
                sRomeFlag = ".lrc"
            Else
                sRomeFlag = ".txt"
            End If
            If txtRomePath.Text <> "" Then
                FileNameAnalyse(txtRomePath.Text, "")
                ' The phonetic output name uses the (音) marker between FilePath and FileName.
                FileRomeSave(FilePath & "(音)" & FileName & sRomeFlag, Me)
            End If
            MessageBox.Show("文件保存在" & FilePath & "(音)" & FileName & sRomeFlag)
        End If
    End Sub

    Private Sub btnRomeDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRomeDel.Click
        Dim index As Integer
        For Each index In lstRome2.SelectedIndices.Cast(Of Integer).Reverse().ToArray() ' a copy, last first, so no removal shifts the rest
            lstRome2.Items.RemoveAt(index)
        Next index
    End Sub

    ''' <summary>
    ''' Converts lstRome1 into lstRome2 while Panel3 is disabled. The find options passed are the
    ''' text tab's cbxTextFind and txtTextFind boxes, so one find setting serves both tabs.
    ''' </summary>
    Private Sub btnRomeChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRomeChange.Click
        '仮名转换--------------------------------------------------------------------
        Panel3.Enabled = False
        tslInfo.Text = "仮名转音标."
        Application.DoEvents()
        Mod_Change_Rome(lstRome1, lstRome2, _
        cbxTextFind, cbxRome1, cbxRome2, txtTextFind1, txtTextFind2)
        tslInfo.Text = "就绪"
        Panel3.Enabled = True
    End Sub

    Private Sub cbxRome1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxRome1.Click
        cbxRome2.Enabled = cbxRome1.Checked
    End Sub

    Private Sub lstRome1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRome1.SelectedIndexChanged
        rtxtRome.Text = lstRome1.Text
    End Sub

    Private Sub lstRome2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRome2.SelectedIndexChanged
        rtxtRome.Text = lstRome2.Text
    End Sub
#End Region

#Region "假名选项卡"
    ' 假名选项卡----------------------------------------------------------------
    Private Sub btnKanaOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanaOpen.Click
        '打开文件
        If ofdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtKanaPath.Text = ofdlg.FileName
            btnKanaOpen.Enabled = False
            btnKanaSave.Enabled = False
            btnKanaChange.Enabled = False
            FileKanaOpen(txtKanaPath.Text, Me)
            btnKanaOpen.Enabled = True
            btnKanaSave.Enabled = True
            btnKanaChange.Enabled = True
        End If
    End Sub

    Private Sub btnKanaSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanaSave.Click
        If lstKana2.Items.Count <> 0 And txtKanaPath.Text <> "" Then  '保存文件
            Dim sKanaFlag As String
            If rbKanaLRC.Checked = True Then
                sKanaFlag = ".lrc"
            Else
                sKanaFlag = ".txt"
            End If
            If txtKanaPath.Text <> "" Then
                FileNameAnalyse(txtKanaPath.Text, "")
                ' Kana output uses the ◎ marker between FilePath and FileName.
                FileKanaSave(FilePath & "◎" & FileName & sKanaFlag, Me)
            End If
            MessageBox.Show("文件保存在" & FilePath & "◎" & FileName & sKanaFlag)
        End If
    End Sub

    Private Sub lstKana1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstKana1.SelectedIndexChanged
        rtxtKanaText.Text = lstKana1.Text
    End Sub

    Private Sub lstKana2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstKana2.SelectedIndexChanged
        rtxtKanaText.Text = lstKana2.Text
    End Sub

    ''' <summary>
    ''' Converts lstKana1 into lstKana2 using the kana and horn radio groups and, again, the text
    ''' tab's find options; it can then hand the result on to the phonetic tab's source list.
    ''' </summary>
    Private Sub btnKanaChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKanaChange.Click
        '假名转换--------------------------------------------------------
        Panel2.Enabled = False
        tslInfo.Text = "仮名互转换."
        Application.DoEvents()
        Mod_Change_Kana(lstKana1, lstKana2, Me.rbKana1, Me.rbKana2, Me.rbKana0, Me.rbHorn1, Me.rbHorn2, Me.rbHorn0, Me.cbxTextFind, Me.txtTextFind1, Me.txtTextFind2)
        If cbxKanaToRome.Checked = True Then
            Move_To_Rome(lstKana2, lstRome1, txtKanaPath.Text)
        End If
        tslInfo.Text = "就绪"
        Panel2.Enabled = True
    End Sub
#End Region

#Region "批量处理选项卡"
    '  批量处理选项卡-------------------------------------------------------------
    Private Sub cbxAllmodText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAllmodText.Click
        ' Each batch stage checkbox enables only its own option group.
        GroupBox4.Enabled = cbxAllmodText.Checked
    End Sub

    Private Sub cbxAllmodKana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAllmodKana.Click
        GroupBox6.Enabled = cbxAllmodKana.Checked
    End Sub

    Private Sub cbxAllmodRome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAllmodRome.Click
        GroupBox7.Enabled = cbxAllmodRome.Checked
    End Sub

    Private Sub cbxAllFind_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAllFind.CheckedChanged
        txtAllFind1.Enabled = cbxAllFind.Checked
        txtAllFind2.Enabled = cbxAllFind.Checked
    End Sub

    Private Sub cmbAllDel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAllDel1.Click
        rbAllDel1.Checked = True
    End Sub

    Private Sub cmbAllDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAllDel2.Click
        rbAllDel2.Checked = True
    End Sub

    Private Sub cbxAllRome1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAllRome1.Click
        cbxAllRome2.Enabled = cbxAllRome1.Checked
    End Sub

    Private Sub btnAllListOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllListOut.Click
        '移除选定
        Dim index As Integer
        For Each index In lstAllFile.SelectedIndices.Cast(Of Integer).Reverse().ToArray() ' a copy, last first, so no removal shifts the rest
            lstAllFile.Items.RemoveAt(index)
        Next index
    End Sub

    Private Sub btnAllListClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllListClear.Click
        lstAllFile.Items.Clear()
    End Sub

    ''' <summary>
    ''' The button's text decides how files are gathered: tsmOpenAll and tsmOpenClamp copy their own
    ''' text onto it, and each If block below compares against one of those texts.
    ''' </summary>
    Private Sub btnAllFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllFileOpen.Click
        '打开文件列表----------------------------------------------------------------------------------------
        Dim sCurrentFolder As String   '目录缓冲
        Dim sSubFolder As String           '子目录
        Dim iFile As Integer             '文件序号
        Dim sFullName As String     '文件名缓冲

        ' Files mode adds the picked files to the current list. ComDir is cleared because no root
        ' folder applies.
        If Me.btnAllFileOpen.Text = Me.tsmOpenAll.Text Then
            If Me.ofdlgAll.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' All six list buttons stay disabled while the list is built, since DoEvents below
                ' lets other clicks through.
                Me.btnAllChangeMod.Enabled = False
                Me.btnAllChange.Enabled = False
                Me.btnAllOpenMod.Enabled = False
                Me.btnAllFileOpen.Enabled = False
                Me.btnAllListClear.Enabled = False
                Me.btnAllListOut.Enabled = False
                ComDir = ""
                For iFile = 0 To ofdlgAll.FileNames.Length - 1
                    ' FindStringExact returns -1 when no item matches, so a file picked twice is
                    ' listed once.
                    If lstAllFile.FindStringExact(ofdlgAll.FileNames(iFile)) = -1 Then
                        lstAllFile.Items.Add(ofdlgAll.FileNames(iFile))
                    End If
                    Application.DoEvents()
                Next
                Me.btnAllChangeMod.Enabled = True
                Me.btnAllChange.Enabled = True
                Me.btnAllOpenMod.Enabled = True
                Me.btnAllFileOpen.Enabled = True
                Me.btnAllListClear.Enabled = True
                Me.btnAllListOut.Enabled = True
            End If
        End If

        If Me.btnAllFileOpen.Text = Me.tsmOpenClamp.Text Then
            If Me.fbdAll.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.btnAllChangeMod.Enabled = False
                Me.btnAllChange.Enabled = False
                Me.btnAllOpenMod.Enabled = False
                Me.btnAllFileOpen.Enabled = False
                Me.btnAllListClear.Enabled = False
                Me.btnAllListOut.Enabled = False
                Dim iSubFolder As Integer = 1   '子目录序号
                Dim lsti As Integer              '目录序号
                ' The hidden ListBox is used as a queue of folders to scan, with the root at index
                ' 0.
                Dim lstDirs As New ListBox      '目录列表
                ' Folder mode replaces the list and records the chosen folder in the shared
                ' ComDir.
                ComDir = fbdAll.SelectedPath
                lstAllFile.Items.Clear()
                '列出所有文件夹-----------------------------------------------------------
                lstDirs.Items.Add(ComDir)                                             '源目录加入目录列表
                ' The root's direct subfolders are added first, so the scan below starts at index
                ' 1 and does not rescan the root.
                For Each sCurrentFolder In My.Computer.FileSystem.GetDirectories(ComDir) '第一级子目录搜索
                    lstDirs.Items.Add(sCurrentFolder)                                 '第一级子目录加入目录列表
                    Application.DoEvents()
                Next
                ' Breadth-first walk: each entry's subfolders are appended at the end, and the
                ' loop ends when the index reaches the count. E.g. for a root holding A and B,
                ' where A holds C, it scans A (adding C), then B, then C, and stops at 4.
                While iSubFolder <> lstDirs.Items.Count '多级子目录搜索
                    Try
                        For Each sSubFolder In My.Computer.FileSystem.GetDirectories(lstDirs.Items(iSubFolder).ToString)
                            lstDirs.Items.Add(sSubFolder)
                        Next
                    Catch ex As UnauthorizedAccessException
                        ' A folder the user may not read leaves the queue, so its files are not
                        ' listed either.
                        lstDirs.Items.RemoveAt(iSubFolder)
                        ' No increment here: after RemoveAt, the next folder has moved into the
                        ' same index.
                        Continue While
                    End Try
                    iSubFolder = iSubFolder + 1
                    Application.DoEvents()
                End While
                '列出所有文件------------------------------------------------------------------
                For lsti = 0 To lstDirs.Items.Count - 1                    '历遍子文件夹
                    ' Each queued folder, the root included, is listed without recursion, because
                    ' the queue already holds every subfolder.
                    For Each sFullName In My.Computer.FileSystem.GetFiles(lstDirs.Items(lsti).ToString) '获取所有文件
                        If tmsChangeFile.Checked = True Then
                            ' The last four characters must match exactly, so only all-lower or
                            ' all-upper forms pass; e.g. "a.lrc" is added, but "a.Lrc" and
                            ' "a.lyric" are not.
                            Select Case Microsoft.VisualBasic.Right(sFullName, 4)
                                Case ".rtf", ".RTF", ".txt", ".TXT", ".lrc", ".LRC"
                                    If lstAllFile.FindStringExact(sFullName) = -1 Then '如果列表中没有该文件
                                        lstAllFile.Items.Add(sFullName)                        '添加文件到转换目录
                                    End If
                            End Select
                        End If
                        ' Rename mode takes every file whatever its extension.
                        If tmsRenameFile.Checked = True Then
                            If lstAllFile.FindStringExact(sFullName) = -1 Then '如果列表中没有该文件
                                lstAllFile.Items.Add(sFullName)                        '添加文件到转换目录
                            End If
                        End If
                        Application.DoEvents()
                    Next
                Next
                Me.btnAllChangeMod.Enabled = True
                Me.btnAllChange.Enabled = True
                Me.btnAllOpenMod.Enabled = True
                Me.btnAllFileOpen.Enabled = True
                Me.btnAllListClear.Enabled = True
                Me.btnAllListOut.Enabled = True
                ' The queue ListBox is disposed once the list is built.
                lstDirs.Dispose()
            End If
        End If
    End Sub

    Private Sub btnAllOpenMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOpenMod.Click
        ' The open-mode menu appears at offset 2,2 inside the button.
        cmsOpen.Show(btnAllOpenMod, 2, 2)
    End Sub

    ''' <summary>
    ''' Switching mode sets the button text that btnAllFileOpen_Click compares and moves the check
    ''' marks. It also clears the list gathered under the old mode.
    ''' </summary>
    Private Sub tsmOpenAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmOpenAll.Click
        btnAllFileOpen.Text = tsmOpenAll.Text
        tsmOpenAll.Checked = True
        tsmOpenClamp.Checked = False
        lstAllFile.Items.Clear()
    End Sub

    Private Sub tsmOpenClamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmOpenClamp.Click
        btnAllFileOpen.Text = tsmOpenClamp.Text
        tsmOpenClamp.Checked = True
        tsmOpenAll.Checked = False
        lstAllFile.Items.Clear()
    End Sub

    Private Sub btnAllChangeMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllChangeMod.Click
        cmsChange.Show(btnAllChangeMod, 2, 2)
    End Sub

    ''' <summary>
    ''' Processing mode re-enables the phonetic stage and the timing options, and restores GroupBox6
    ''' and GroupBox7 from their stage checkboxes. It also turns MD5 off, as that option belongs to
    ''' rename mode.
    ''' </summary>
    Private Sub tmsChangeFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmsChangeFile.Click
        tmsChangeFile.Checked = True
        tmsRenameFile.Checked = False
        cbxAllmodRome.Enabled = True
        GroupBox5.Enabled = True
        cbxAllTime.Enabled = True
        cbxAllEmpty.Enabled = True
        GroupBox6.Enabled = cbxAllmodKana.Checked
        GroupBox7.Enabled = cbxAllmodRome.Checked
        MD5ToolStripMenuItem.Enabled = False
        MD5ToolStripMenuItem.Checked = False
        lstAllFile.Items.Clear()
        ' Both modes clear the list, so it holds only files gathered under the current mode.
        ofdlgAll.Filter = "所有支持文件(*.lrc;*.rtf;*.txt)|*.lrc;*.rtf;*.txt|同步歌词文件(*.lrc)|*.lrc|Rich Text Format(*.rtf)|*.rtf|纯文本文件(*.txt)|*.txt"
    End Sub

    ''' <summary>
    ''' Rename mode disables every conversion group and option, enables MD5 and adds an all-files
    ''' filter, which matches the folder scan that then takes every file.
    ''' </summary>
    Private Sub tmsRenameFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmsRenameFile.Click
        tmsRenameFile.Checked = True
        tmsChangeFile.Checked = False
        cbxAllmodRome.Enabled = False
        GroupBox5.Enabled = False
        GroupBox6.Enabled = False
        GroupBox7.Enabled = False
        cbxAllTime.Enabled = False
        cbxAllEmpty.Enabled = False
        MD5ToolStripMenuItem.Enabled = True
        lstAllFile.Items.Clear()
        ofdlgAll.Filter = "所有支持文件(*.lrc;*.rtf;*.txt)|*.lrc;*.rtf;*.txt|同步歌词文件(*.lrc)|*.lrc|Rich Text Format(*.rtf)|*.rtf|纯文本文件(*.txt)|*.txt|所有文件(*.*)|*.*"
    End Sub

    ''' <summary>
    ''' MD5 is a plain toggle and can be reached only in rename mode.
    ''' </summary>
    Private Sub MD5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MD5ToolStripMenuItem.Click
        Me.MD5ToolStripMenuItem.Checked = Not (Me.MD5ToolStripMenuItem.Checked)
    End Sub

    ''' <summary>
    ''' Same rule as the text tab: TG and Word can be set only while Text is checked.
    ''' </summary>
    Private Sub cbxAllText_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAllText.CheckedChanged
        cbxAllTG.Enabled = cbxAllText.Checked
        cbxAllWord.Enabled = cbxAllText.Checked
    End Sub

    ''' <summary>
    ''' As on the text tab, separation switches the batch delimiter labels between "ignore" and
    ''' "remove".
    ''' </summary>
    Private Sub cbxAllSeparate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAllSeparate.CheckedChanged
        If cbxAllSeparate.Checked = True Then
            rbAllDel1.Text = "忽略"
            rbAllDel2.Text = "忽略"
        Else
            rbAllDel1.Text = "去掉"
            rbAllDel2.Text = "去掉"
        End If
    End Sub
#End Region

End Class
