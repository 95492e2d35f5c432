' Runs the batch tab, the hand-annotation tab and the debug tab of the main form. The batch button
' walks lstAllFile and either writes converted copies into a new timestamped folder under the
' startup path or renames the files in place. Along the way, the form-level FileName, FilePath,
' FileDir and FileSuffix carry path parts from one helper call to the next. On the annotation tab,
' lstZY1 holds the source lines that Reset copies back and lstZY2 holds the working lines, while
' ZhuYinIndex, zyStrX and zyStrY record the current line and selection that editing calls read.
' Line switches, automatic passes and the debug button's helper dispatch save or hand off that
' state, and the remaining handlers keep checkboxes, sizes and the help picture in step.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copy mode and rename mode are tested separately, so both can run in one click, copy first.
    ''' Panel4 stays disabled while the UI thread does the work, and the DoEvents calls let the
    ''' status strip repaint between files. An empty list exits before Panel4 is touched.
    ''' </summary>
    Private Sub btnAllChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllChange.Click
        If lstAllFile.Items.Count = 0 Then Exit Sub
        Panel4.Enabled = False
        tslInfo.Text = "批量转换."
        Application.DoEvents()
        Dim ComFile As String
        Dim Ci As Integer
        ' These hidden ListBoxes serve only as string buffers. The copy pass refills the first two
        ' for each file, the rename pass collects resulting paths in tstFileList, and tstFileFind
        ' gathers find results across all files.
        Dim tstFileList As New ListBox
        Dim tstFileText As New ListBox
        Dim tstFileFind As New ListBox
        If tmsChangeFile.Checked Then
            Dim outDir As String
            ' The folder name is the long date followed by hour, minute and second with their unit
            ' marks, so 14:05:09 ends in 14时5分9秒; the numbers are not zero-padded.
            outDir = Date.Now.ToLongDateString & Date.Now.Hour & "时" & Date.Now.Minute & "分" & Date.Now.Second & "秒"
            If IsValidFileNameOrPath(Application.StartupPath & "\" & outDir) = False Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\" & outDir)
            End If
            For Ci = 0 To lstAllFile.Items.Count - 1
                If IsValidFileNameOrPath(lstAllFile.Items(Ci)) Then
                    ComFile = lstAllFile.Items(Ci)
                    tslInfo.Text = "批量转换→正在处理" & ComFile
                    Application.DoEvents()
                    sst.Refresh()
                    ' Loads ComFile into the two buffers. Each enabled conversion below works on
                    ' them and is followed by Move_To_Temp, so the next conversion starts from the
                    ' previous one's result.
                    Call FileTempOpen(ComFile, tstFileList, tstFileText, Me, 65535)
                    Dim SUF As String
                    ' SUF ends as the mark of the last enabled conversion (text ★, kana ◎, romaji
                    ' (音)), so text plus kana gives ◎; it stays empty when only find runs.
                    SUF = ""
                    ' The output path below is built from FileDir and FileName read right after
                    ' this call.
                    Call FileNameAnalyse(ComFile, ComDir)

                    If cbxAllmodText.Checked = True Then
                        SUF = "★"
                        Call Mod_Change_Text(tstFileList, tstFileText, _
                                                cmbAllDel1.Text, cmbAllDel2.Text, _
                                                 cbxAllTime, cbxAllText, rbAllDel1, rbAllDel2, _
                                                 cbxAllFind, txtAllFind1, txtAllFind2, _
                                                 cbxAllTG, cbxAllWord, cbxAllEmpty, cbxAllSeparate)
                        Call Move_To_Temp(tstFileList, tstFileText, Me)
                    End If
                    If cbxAllmodKana.Checked = True Then
                        SUF = "◎"
                        Call Mod_Change_Kana(tstFileList, tstFileText, rbAllKana1, rbAllKana2, rbAllKana0, rbAllHorn1, rbAllHorn2, rbAllHorn0, cbxAllFind, txtAllFind1, txtAllFind2)
                        Call Move_To_Temp(tstFileList, tstFileText, Me)
                    End If
                    If cbxAllmodRome.Checked = True Then
                        SUF = "(音)"
                        Call Mod_Change_Rome(tstFileList, tstFileText, cbxAllFind, cbxAllRome1, cbxAllRome2, txtAllFind1, txtAllFind2)
                        Call Move_To_Temp(tstFileList, tstFileText, Me)
                    End If
                    ' Find runs as its own pass only when no conversion is checked; the
                    ' conversions themselves already receive the find checkbox and fields. Hits
                    ' are collected in tstFileFind together with FileName.
                    If cbxAllFind.Checked = True And cbxAllmodText.Checked = False And cbxAllmodKana.Checked = False And cbxAllmodRome.Checked = False Then
                        Call Mod_Change_Find(tstFileList, tstFileText, cbxAllFind, cbxAllEmpty, txtAllFind1, txtAllFind2, FileName, tstFileFind)
                    End If
                    ' The source's FileDir is mirrored under the output folder and created when
                    ' the check fails.
                    If IsValidFileNameOrPath(Application.StartupPath & "\" & outDir & FileDir) = False Then
                        My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\" & outDir & FileDir)
                    End If
                    ' For example, a file whose FileName is song, with kana conversion on, is
                    ' written as ◎song.txt inside that mirrored folder.
                    Call FileTempSave(Application.StartupPath & "\" & outDir & FileDir & SUF & FileName & ".txt", tstFileList, tstFileText, Me)
                End If
                Application.DoEvents()
            Next
            tslInfo.Text = "就绪."
            MessageBox.Show("转换完毕！文件保存路径为" & Application.StartupPath & "\" & outDir & "\")
            tstFileList.Dispose()
            tstFileText.Dispose()
            ' Find results from all files are written once, as outDir.txt beside the output
            ' folder, and only when there are any; the same list is passed for both columns.
            If tstFileFind.Items.Count <> 0 Then
                Call FileTempSave(Application.StartupPath & "\" & outDir & ".txt", tstFileFind, tstFileFind, Me)
            End If
            tstFileFind.Dispose()
        End If
        If tmsRenameFile.Checked Then
            For Ci = 0 To lstAllFile.Items.Count - 1
                If IsValidFileNameOrPath(lstAllFile.Items(Ci)) Then
                    ComFile = lstAllFile.Items(Ci)
                    tslInfo.Text = "批量重命名→文件→正在处理" & ComFile
                    Application.DoEvents()
                    sst.Refresh()
                    ' With forceFlag set, the file is not renamed and its path is carried over
                    ' unchanged. The flag is cleared after the loop, so it affects one run only.
                    If forceFlag = True Then
                        tstFileList.Items.Add(ComFile)
                    Else


                        ' The new name is built in the shared FileName, and FilePath and
                        ' FileSuffix are read further down to form the target path.
                        Call FileNameRevise(ComFile)

                        ' The MD5 option replaces the whole name and skips the word, kana and
                        ' replace edits, which otherwise stack in that order.
                        If MD5ToolStripMenuItem.Checked = True Then
                            FileName = GetMd5Hash(ComFile)
                        Else
                            If cbxAllmodText.Checked = True Then
                                Call Mod_FileName_Word(cbxAllText, cbxAllTG, cbxAllWord, FileName)
                            End If

                            If cbxAllmodKana.Checked = True Then
                                Call Mod_FileName_Kana(rbAllKana1, rbAllKana2, rbAllKana0, rbAllHorn1, rbAllHorn2, rbAllHorn0, FileName)
                            End If

                            If cbxAllFind.Checked = True Then
                                FileName = Mod_FileName_Replace(FileName, txtAllFind1, txtAllFind2)
                            End If
                        End If

                        ' The rename is skipped when the target exists, including when the name
                        ' came out unchanged, and the old path is then kept. RenameFile takes only
                        ' a new name, so the file stays in its folder.
                        If My.Computer.FileSystem.FileExists(FilePath & FileName & FileSuffix) = False Then
                            My.Computer.FileSystem.RenameFile(ComFile, FileName & FileSuffix)
                            ComFile = FilePath & FileName & FileSuffix
                        End If
                        tstFileList.Items.Add(ComFile)
                    End If
                End If

                ' Progress is a whole percent of files handled: with 3 files, finishing the second
                ' gives Int(2/3*100) = 66.
                pbr.Value = Int(((Ci + 1) / lstAllFile.Items.Count) * 100)
                Application.DoEvents()
            Next
            forceFlag = False
            ' The list is rebuilt from tstFileList so later runs see the new paths. Entries that
            ' failed the validity check are not carried over.
            lstAllFile.Items.Clear()
            For Ci = 0 To tstFileList.Items.Count - 1
                lstAllFile.Items.Add(tstFileList.Items(Ci).ToString)
                Application.DoEvents()
            Next
            tslInfo.Text = "就绪."
            pbr.Value = 0
            MessageBox.Show("重命名完毕!")
            tstFileList.Dispose()
            tstFileText.Dispose()
            tstFileFind.Dispose()
        End If

        Panel4.Enabled = True
    End Sub


    ' Mono's RichTextBox does not raise SelectionChanged for every selection made with the mouse
    ' or the keyboard (a double-click raises none), so MouseUp and KeyUp run this too.
    Private Sub rtxtZYtext_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtxtZYtext.SelectionChanged, rtxtZYtext.MouseUp, rtxtZYtext.KeyUp
        AutoZYFlag = False
        zyStrX = rtxtZYtext.SelectionStart
        zyStrY = rtxtZYtext.SelectedText.Length
        ' AutoZYFlag is left True here, so assigning txtZY1 below fires txtZY1_TextChanged and its
        ' candidate lookup.
        AutoZYFlag = True
        Dim I As Integer
        If rtxtZYtext.Text.Substring(zyStrX, zyStrY) <> "" Then
            ' HandPhAl takes up to four characters right after the selection. In ABCDEFG,
            ' selecting B (start 1, length 1) gives CDEF, while selecting F gives only G.
            If zyStrX + zyStrY = rtxtZYtext.Text.Length Then
                HandPhAl = ""
            ElseIf zyStrX + zyStrY + 4 <= rtxtZYtext.Text.Length Then
                HandPhAl = rtxtZYtext.Text.Substring(zyStrX + zyStrY, 4)
            Else
                HandPhAl = rtxtZYtext.Text.Substring(zyStrX + zyStrY, rtxtZYtext.Text.Length - (zyStrX + zyStrY))
            End If

            ' HandFront takes the two characters before the selection. Selecting D (start 3) in
            ' ABCDEFG calls Mid(text, 2, 2), which gives BC. Because zyStrX > 1 makes zyStrX - 2
            ' non-negative, the loop always exits on its first pass. A start of 0 or 1 yields an
            ' empty string.
            If zyStrX > 1 Then
                I = 2
                Do
                    If zyStrX - I >= 0 Then
                        HandFront = Mid(rtxtZYtext.Text, zyStrX - I + 1, I)
                        Exit Do
                    End If
                    I = I - 1
                Loop
            Else
                HandFront = ""
            End If
            txtZY1.Text = rtxtZYtext.Text.Substring(zyStrX, zyStrY)
            btnZYReset.Text = "清除"
        Else
            HandPhAl = ""
            HandFront = ""
            txtZY1.Text = ""
            btnZYReset.Text = "重置"
        End If

        ' The status label shows line index/start/length, then the text after and before the
        ' selection, separated by bars.
        labZYInfo.Text = lstZY2.SelectedIndex & "/" & zyStrX & "/" & zyStrY & "|" & HandPhAl & "|" & HandFront
    End Sub

    Private Sub lstZY2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstZY2.KeyUp
        If (lstZY1.Items.Count <> 0 Or lstZY2.Items.Count <> 0) And lstZY2.SelectedIndex <> -1 Then
            ' Switching lines loads the working line into the editor, clears the selection state
            ' and writes the whole list to LastTemp.txt. With no line selected nothing changes.
            ZhuYinIndex = lstZY2.SelectedIndex
            ' Within these handlers ZhuYinIndex is set only on a line switch, and the Enter, Reset
            ' and Auto buttons all edit lstZY2 at that index.
            rtxtZYtext.Text = lstZY2.Items(ZhuYinIndex).ToString
            HandPhAl = ""
            HandFront = ""
            txtZY1.Text = ""
            txtZY2.Text = ""
            btnZYReset.Text = "重置"
            zyStrX = 0
            zyStrY = 0
            lstZY3.Items.Clear()
            Call TempHZZYSave(Application.StartupPath & "\LastTemp.txt", lstZY2, Me)
        End If
        labZYInfo.Text = lstZY2.SelectedIndex & "/" & zyStrX & "/" & zyStrY
    End Sub

    Private Sub lstZY2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstZY2.MouseClick
        ' This repeats the KeyUp handler so that mouse and keyboard line switches leave identical
        ' state.
        If (lstZY1.Items.Count <> 0 Or lstZY2.Items.Count <> 0) And lstZY2.SelectedIndex <> -1 Then
            ZhuYinIndex = lstZY2.SelectedIndex
            rtxtZYtext.Text = lstZY2.Items(ZhuYinIndex).ToString
            HandPhAl = ""
            HandFront = ""
            txtZY1.Text = ""
            txtZY2.Text = ""
            btnZYReset.Text = "重置"
            zyStrX = 0
            zyStrY = 0
            lstZY3.Items.Clear()
            Call TempHZZYSave(Application.StartupPath & "\LastTemp.txt", lstZY2, Me)
        End If
        labZYInfo.Text = lstZY2.SelectedIndex & "/" & zyStrX & "/" & zyStrY
    End Sub

    Private Sub txtZY1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZY1.TextChanged

        ' Candidates are looked up only while AutoZYFlag is True; the lookup fills lstZY3 from the
        ' text in txtZY1.
        If AutoZYFlag = True Then
            Call AutoCandidate(lstZY3, txtZY1, txtZY2)
        End If
        ' Revise is offered only for a selection of 1 to 9 characters.
        If txtZY1.Text <> "" And txtZY1.Text.Length < 10 Then
            BtnHZZYrevise.Enabled = True
            btnZYReset.Text = "清除"
        Else
            BtnHZZYrevise.Enabled = False
            btnZYReset.Text = "重置"
        End If
    End Sub

    Private Sub btnZYAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZYAuto.Click
        If rtxtZYtext.Text <> "" Then
            ' The routine receives the line's original and working text. The editor is then
            ' reloaded from lstZY2 to show the result, and the list is saved to LastTemp.txt.
            Call Mod_Change_HZZY_Auto(lstZY1.Items(ZhuYinIndex).ToString, lstZY2.Items(ZhuYinIndex).ToString, lstZY2, ZhuYinIndex, cbxZYAuto, cbxZYAutoAdd, cbxZYflag, rbZYflag1, rbZYflag2, cmbZYflag1.Text, cmbZYflag2.Text)
            rtxtZYtext.Text = lstZY2.Items(ZhuYinIndex).ToString
            Call TempHZZYSave(Application.StartupPath & "\LastTemp.txt", lstZY2, Me)
        End If
    End Sub

    Private Sub btnZYonekey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZYonekey.Click
        ' The loop checks onekeyFlag before every line. Because DoEvents runs between lines, any
        ' handler that clears the flag ends the pass early; it is cleared again at the end.
        onekeyFlag = True
        If lstZY1.Items.Count <> 0 Or lstZY2.Items.Count <> 0 Then
            tslInfo.Text = "开始一键注音,请稍等..."
            Dim i As Integer

            For i = 0 To lstZY2.Items.Count - 1
                If onekeyFlag = False Then Exit For
                ' Forcing cbxZYAuto on also fires its CheckedChanged handler, which enables
                ' cbxZYAutoAdd.
                cbxZYAuto.Checked = True
                Call Mod_Change_HZZY_Auto(lstZY1.Items(i).ToString, lstZY2.Items(i).ToString, lstZY2, i, cbxZYAuto, cbxZYAutoAdd, cbxZYflag, rbZYflag1, rbZYflag2, cmbZYflag1.Text, cmbZYflag2.Text)
                pbr.Value = Int(((i + 1) / lstZY2.Items.Count) * 100)
                Application.DoEvents()
            Next i
            Call TempHZZYSave(Application.StartupPath & "\LastTemp.txt", lstZY2, Me)
        End If
        onekeyFlag = False
        pbr.Value = 0
        tslInfo.Text = "就绪"
    End Sub

    Private Sub txtZY2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZY2.TextChanged
        ' Enter is enabled only when both the selected text and its replacement are non-empty.
        If txtZY2.Text <> "" Then
            If txtZY1.Text <> "" Then
                btnZYEnter.Enabled = True
                btnZYReset.Text = "清除"
            Else
                btnZYEnter.Enabled = False
                btnZYReset.Text = "重置"
            End If
        Else
            btnZYEnter.Enabled = False
        End If
    End Sub

    Private Sub BtnHZZYrevise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHZZYrevise.Click
        Call Mod_HZZY_Revise(txtZY1)
    End Sub


    Private Sub lstZY3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstZY3.SelectedIndexChanged
        ' Choosing a candidate copies it into txtZY2, which can enable Enter through
        ' txtZY2_TextChanged.
        txtZY2.Text = lstZY3.Text
    End Sub

    Private Sub cbxZYAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxZYAuto.CheckedChanged
        cbxZYAutoAdd.Enabled = cbxZYAuto.Checked
    End Sub

    Private Sub btnZYEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZYEnter.Click
        If lstZY1.Items.Count <> 0 Or lstZY2.Items.Count <> 0 Then
            ' The selection start and length recorded by the selection handler locate the text to
            ' replace in the working line at ZhuYinIndex. Afterwards the editor is reloaded and
            ' the selection state is cleared.
            Call Mod_Change_HZZY(rtxtZYtext.Text, lstZY2, ZhuYinIndex, zyStrX, zyStrY, txtZY2.Text)
            rtxtZYtext.Text = lstZY2.Items(ZhuYinIndex).ToString
            HandPhAl = ""
            HandFront = ""
            txtZY1.Text = ""
            txtZY2.Text = ""
            btnZYReset.Text = "重置"
            zyStrX = 0
            zyStrY = 0
            lstZY3.Items.Clear()
        End If
        labZYInfo.Text = lstZY2.SelectedIndex & "/" & zyStrX & "/" & zyStrY
    End Sub

    Private Sub btnZYReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZYReset.Click
        If lstZY1.Items.Count <> 0 Or lstZY2.Items.Count <> 0 Then
            ' The button's caption selects the action: 重置 restores the whole line from lstZY1,
            ' while 清除 replaces only the selection with an empty string through the same routine
            ' Enter uses.
            If btnZYReset.Text = "重置" Then
                lstZY2.Items(ZhuYinIndex) = lstZY1.Items(ZhuYinIndex)
            ElseIf btnZYReset.Text = "清除" Then
                Call Mod_Change_HZZY(rtxtZYtext.Text, lstZY2, ZhuYinIndex, zyStrX, zyStrY, "")
            End If
            rtxtZYtext.Text = lstZY2.Items(ZhuYinIndex).ToString
            HandPhAl = ""
            HandFront = ""
            txtZY1.Text = ""
            txtZY2.Text = ""
            btnZYReset.Text = "重置"
            zyStrX = 0
            zyStrY = 0
            lstZY3.Items.Clear()
        End If
        labZYInfo.Text = lstZY2.SelectedIndex & "/" & zyStrX & "/" & zyStrY
    End Sub

    Private Sub rbZYflag2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbZYflag2.CheckedChanged
        ' The two radio handlers keep exactly one flag combo box enabled, the one matching the
        ' checked option.
        cmbZYflag1.Enabled = Not rbZYflag2.Checked
        cmbZYflag2.Enabled = rbZYflag2.Checked
    End Sub

    Private Sub rbZYflag1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbZYflag1.CheckedChanged
        cmbZYflag1.Enabled = rbZYflag1.Checked
        cmbZYflag2.Enabled = Not rbZYflag1.Checked
    End Sub

    Private Sub cbxZYflag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxZYflag.Click
        ' GroupBox9 follows the checkbox on each click.
        GroupBox9.Enabled = cbxZYflag.Checked
    End Sub

    Private Sub btnZYopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZYopen.Click
        If ofdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtZYpath.Text = ofdlg.FileName
            ' Both buttons are off while FileHZZYOpen loads the lists and are turned back on after
            ' the editing state is cleared.
            btnZYopen.Enabled = False
            btnZYsave.Enabled = False
            Call FileHZZYOpen(txtZYpath.Text, lstZY1, lstZY2, Me)
            rtxtZYtext.Text = ""
            HandPhAl = ""
            HandFront = ""
            txtZY1.Text = ""
            txtZY2.Text = ""
            btnZYReset.Text = "重置"
            zyStrX = 0
            zyStrY = 0
            lstZY3.Items.Clear()
            btnZYopen.Enabled = True
            btnZYsave.Enabled = True
        End If
    End Sub

    Private Sub btnZYsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZYsave.Click
        ' This requires lines to save and a loaded path. The editing state is cleared before
        ' saving.
        If lstZY2.Items.Count = 0 Or txtZYpath.Text = "" Then Exit Sub
        rtxtZYtext.Text = ""
        HandPhAl = ""
        HandFront = ""
        txtZY1.Text = ""
        txtZY2.Text = ""
        btnZYReset.Text = "重置"
        zyStrX = 0
        zyStrY = 0
        lstZY3.Items.Clear()
        If txtZYpath.Text <> "" Then
            Dim SUF As String
            If rbZYLRC.Checked = True Then
                SUF = ".lrc"
            Else
                SUF = ".txt"
            End If
            ' The save path is read from FilePath and FileName: for a source named a with LRC
            ' chosen, it is FilePath ☆a.lrc.
            Call FileNameAnalyse(txtZYpath.Text, "")
            Call FileHZZYSave(FilePath & "☆" & FileName & SUF, lstZY2, Me)
            MessageBox.Show("文件保存在" & FilePath & "☆" & FileName & SUF)
            ' When cbxZYSOS is checked, the saved file is also opened on the text tab through
            ' ofdlg and txtTextPath.
            If cbxZYSOS.Checked Then
                ofdlg.FileName = FilePath & "☆" & FileName & SUF
                txtTextPath.Text = ofdlg.FileName
                Call FileTextOpen(txtTextPath.Text, Me)
            End If
        End If
    End Sub

    Private Sub btnDebugOpenBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebugOpenBase.Click
        If ofdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtDebugBasePath.Text = ofdlg.FileName
        End If
    End Sub

    Private Sub btnDebugOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebugOpenFile.Click
        If ofdlgAll.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim ci As Integer
            For ci = 0 To ofdlgAll.FileNames.Length - 1
                ' Duplicate paths are skipped by exact match, so reopening the same files does not
                ' add them twice.
                If lstDebugFilelist.FindStringExact(ofdlgAll.FileNames(ci)) = -1 Then
                    lstDebugFilelist.Items.Add(ofdlgAll.FileNames(ci))
                End If
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub btnDebugAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebugAnalysis.Click
        ' Each option is tested separately and run in the order listed. Panel6 stays disabled
        ' until the helpers return, and the status returns to ready even when the list is empty.
        If lstDebugFilelist.Items.Count <> 0 Then
            Panel6.Enabled = False
            If rbDebugAlphabet.Checked = True Then
                tslInfo.Text = "扩充注音库数据-组词."
                Application.DoEvents()
                Call Debug_Mod_Alphabet(txtDebugBasePath.Text, lstDebugFilelist, Me)
            End If
            If rbDebugWord.Checked Then
                tslInfo.Text = "扩充注音库数据-汉字."
                Application.DoEvents()
                Call Debug_Mod_Word(txtDebugBasePath.Text, lstDebugFilelist, Me)
            End If
            If rbDebugPhonetic.Checked = True Then
                tslInfo.Text = "扩充注音库数据-注音."
                Application.DoEvents()
                Call Debug_Mod_Phonetic(lstDebugFilelist, Me)
            End If
            If rbDebugGeneralProduce.Checked Then
                tslInfo.Text = "生成汉字库通用字/词."
                Application.DoEvents()
                Call Debug_Mod_GeneralWordProduce(lstDebugFilelist, Me)
            End If
            If rbDebugGeneralAnalyse.Checked = True Then
                tslInfo.Text = "分析注音库通用字/词."
                Application.DoEvents()
                Call Debug_Mod_GeneralWordAnalyse(txtDebugBasePath.Text, lstDebugFilelist, Me)
            End If
            If rbDebugSuperfluousCheck.Checked = True Then
                tslInfo.Text = "汉字/注音库冗余检测."
                Application.DoEvents()
                Call Debug_Mod_SuperfluousCheck(txtDebugBasePath.Text, lstDebugFilelist, Me)
            End If
            If rbDebugDataCheckSelf.Checked Then
                tslInfo.Text = "汉字/注音库数据自检."
                Application.DoEvents()
                Call Debug_Mod_DataCheckSelf(lstDebugFilelist, Me)
            End If
            If rbDebugOutputSearch.Checked Then
                tslInfo.Text = "导出匹配数据文本."
                Application.DoEvents()
                Call Debug_Mod_OutputSearch(txtDebugBasePath.Text, lstDebugFilelist, Me)
            End If
            Panel6.Enabled = True
        End If
        tslInfo.Text = "就绪."


    End Sub

    Private Sub btnDebugListClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebugListClear.Click
        lstDebugFilelist.Items.Clear()
    End Sub

    Private Sub cbxTextToHZZY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextToHZZY.Click
        ' HZZY output excludes kana and romaji output, but kana and romaji may be checked
        ' together.
        cbxTextToKana.Checked = False
        cbxTextToRome.Checked = False
    End Sub

    Private Sub cbxTextToKana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextToKana.Click
        cbxTextToHZZY.Checked = False
    End Sub

    Private Sub cbxTextToRome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxTextToRome.Click
        cbxTextToHZZY.Checked = False
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If WindowState = FormWindowState.Normal Then
            ' The form is held at a minimum size of 498 by 404 only in the normal window state.
            If Me.Width <= 498 Then
                Me.Width = 498
            End If
            If Me.Height <= 404 Then
                Me.Height = 404
            End If
        End If
        ' While the help picture is expanded, it is resized to keep covering Panel5.
        If Help_ZY_Flag = True Then
            PicZYHelp.Top = 0
            PicZYHelp.Left = 0
            PicZYHelp.Width = Panel5.Width
            PicZYHelp.Height = Panel5.Height
        End If

    End Sub

    Private Sub frmMain_StyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.StyleChanged
        ' The splash screen is disposed once the form's opacity reaches 1.
        If Opacity = 1 Then frmSplashScreen.Dispose()
    End Sub


    Private Sub PicZYHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicZYHelp.Click
        If Help_ZY_Flag = True Then
            ' Collapsing shrinks the picture to a 48 by 32 tab at left 8, placed 69 pixels above
            ' Panel5's bottom edge; expanding fills Panel5.
            PicZYHelp.Top = Panel5.Height - 69
            PicZYHelp.Left = 8
            PicZYHelp.Width = 48
            PicZYHelp.Height = 32
            Help_ZY_Flag = False
        Else
            PicZYHelp.Top = 0
            PicZYHelp.Left = 0
            PicZYHelp.Width = Panel5.Width
            PicZYHelp.Height = Panel5.Height
            Help_ZY_Flag = True
        End If
    End Sub

    Private Sub pbr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbr.MouseEnter
        ' The tooltip shows the current progress value as a percent.
        pbr.ToolTipText = pbr.Value.ToString & "%"
    End Sub


End Class
