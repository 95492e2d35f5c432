''' <summary>
''' Loads plain-text line files into the ListBox controls of frmMain and writes list contents back
''' out, one list item per line, using the legacy Visual Basic file functions (FileOpen, LineInput,
''' PrintLine, FileClose) with a fixed file number per routine. Each open routine clears its target
''' lists, reads line by line while driving frm.pbr as a 0–100 percentage, and rejects the whole
''' file if any line is longer than a limit. Every exit path of an open routine closes its file
''' number and calls EndUpdate on each list it suspended. Each save routine overwrites the target
''' path with the items of one list.
''' </summary>
Module modFile


    Sub FileTextOpen(ByVal NewPath As String, ByVal frm As frmMain)
        With frm
            .lstText1.Items.Clear()
            .lstText2.Items.Clear()

            Dim Str As String
            Dim ReadCount As Long
            Dim ReadCountMax As Long
            ' ReadCountMax is the file length in bytes and is the denominator for progress; it is
            ' raised to at least 301, so for a 10-byte file a Seek of 11 gives Int(11/301*100) = 3
            ' instead of a ratio above 1.
            ReadCountMax = FileLen(NewPath)
            If ReadCountMax <= 300 Then ReadCountMax = 301
            .pbr.Maximum = 100
            ' FileLen and FileOpen run before the Try, so a missing or locked file raises its
            ' error to the caller rather than reaching the Catch below.
            FileOpen(3, NewPath, OpenMode.Input, , OpenShare.Shared)
            .pbr.Value = 0
            Try
                ' Redraw of lstText1 is suspended while lines are added; the normal path, the
                ' rejection path and the Catch each call EndUpdate to resume it.
                .lstText1.BeginUpdate()
                .tslInfo.Text = "打开文件."
                Do While Not EOF(3)
                    Str = LineInput(3)

                    ' After LineInput, Seek returns the 1-based byte position just past the line
                    ' read, so for a 1000-byte file a Seek of 251 sets the bar to Int(25.1) = 25;
                    ' positions beyond ReadCountMax skip the update.
                    If Seek(3) <= ReadCountMax Then
                        .pbr.Value = Int(Seek(3) / ReadCountMax * 100)
                        ' The line counter only advances when FileReadflag is True and the
                        ' position guard above passes, so it counts only lines that end within
                        ' ReadCountMax.
                        If FileReadflag = True Then
                            ReadCount += 1

                            .tslInfo.Text = "打开文件→当前读取第" & ReadCount & "行."
                        End If
                    End If

                    ' A single line longer than FileReadLong rejects the whole file, not just that
                    ' line, and anything already added is discarded below.
                    If Str.Length <= FileReadLong Then
                        .lstText1.Items.Add(Str)

                        ' DoEvents lets the bar and status text repaint while reading, but it also
                        ' lets other UI events run before the file is closed.
                        Application.DoEvents()
                    Else
                        ' The file is closed before FileNameAnalyse and the modal message, so the
                        ' handle is not held while the dialog is open; the message shows FileName
                        ' as it stands after that call.
                        FileClose(3)
                        FileNameAnalyse(NewPath, "")

                        MessageBox.Show("@_@,[" & FileName & "]这真的歌词文本咩?", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        ' Clearing the list, the path text box and ofdlg.FileName leaves nothing
                        ' from the rejected file on the form.
                        .pbr.Value = 0
                        .lstText1.Items.Clear()
                        .lstText1.Refresh()
                        .txtTextPath.Text = ""
                        .ofdlg.FileName = ""
                        .lstText1.EndUpdate()

                        .tslInfo.Text = "就绪"

                        Exit Sub
                    End If
                Loop

                ' The bar is set to 100 explicitly because the position guard can skip the final
                ' update, then reset to 0 once the file is closed.
                .pbr.Value = 100
                FileClose(3)

                .pbr.Value = 0
                .lstText1.EndUpdate()

                .tslInfo.Text = "就绪"
            Catch ex As Exception
                ' Closing number 3 here means a later FileTextOpen can open it again; the Catch
                ' then resets the same form fields as the rejection path.
                FileClose(3)

                MessageBox.Show("无法打开文件！" & vbCrLf & ex.Message, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
                .pbr.Value = 0
                .lstText1.Items.Clear()
                .lstText1.Refresh()
                .txtTextPath.Text = ""
                .ofdlg.FileName = ""
                .lstText1.EndUpdate()

                .tslInfo.Text = "就绪"
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Writes lstText2, not the lstText1 that FileTextOpen fills; OpenMode.Output creates the file
    ''' or overwrites an existing one.
    ''' </summary>
    Sub FileTextSave(ByVal NewPath As String, ByVal frm As frmMain)
        With frm
            FileOpen(4, NewPath, OpenMode.Output, , OpenShare.Shared)

            .tslInfo.Text = "保存文件."
            Dim SaveCount As Integer

            ' With an empty list the loop never runs, so no division by a zero Count occurs and
            ' the file is left empty.
            For SaveCount = 0 To (.lstText2.Items.Count - 1)
                PrintLine(4, .lstText2.Items.Item(SaveCount).ToString)

                ' Progress counts finished items: for 4 items the bar reads 25, 50, 75, then 100.
                .pbr.Value = Int(((SaveCount + 1) / .lstText2.Items.Count) * 100)

                Application.DoEvents()
            Next SaveCount

            .tslInfo.Text = "就绪"
            .pbr.Value = 0
            FileClose(4)
        End With
    End Sub
    ' --------------------
    Sub FileRomeOpen(ByVal NewPath As String, ByVal frm As frmMain)
        ' Same reading and rejection steps as FileTextOpen, applied to lstRome1 and txtRomePath
        ' with file number 1.
        With frm
            .lstRome1.Items.Clear()
            .lstRome2.Items.Clear()
            Dim Str As String
            Dim ReadCount As Long
            Dim ReadCountMax As Long
            ReadCountMax = FileLen(NewPath)
            If ReadCountMax <= 300 Then ReadCountMax = 301
            .pbr.Maximum = 100
            FileOpen(1, NewPath, OpenMode.Input, , OpenShare.Shared)
            .pbr.Value = 0
            Try
                .lstRome1.BeginUpdate()
                .tslInfo.Text = "打开文件."
                Do While Not EOF(1)
                    Str = LineInput(1)
                    If Seek(1) <= ReadCountMax Then
                        ' Same percentage as in FileTextOpen: a Seek of 151 in a 600-byte file
                        ' gives Int(25.16…) = 25.
                        .pbr.Value = Int(Seek(1) / ReadCountMax * 100)
                        If FileReadflag = True Then
                            ReadCount += 1
                            .tslInfo.Text = "打开文件→当前读取第" & ReadCount & "行."
                        End If
                    End If

                    If Str.Length <= FileReadLong Then
                        .lstRome1.Items.Add(Str)
                        Application.DoEvents()
                    Else
                        FileClose(1)
                        FileNameAnalyse(NewPath, "")

                        MessageBox.Show("@_@,[" & FileName & "]这真的歌词文本咩?", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        .pbr.Value = 0
                        .lstRome1.Items.Clear()
                        .lstRome1.Refresh()
                        .txtRomePath.Text = ""
                        .ofdlg.FileName = ""
                        .lstRome1.EndUpdate()

                        .tslInfo.Text = "就绪"

                        Exit Sub
                    End If
                Loop
                .pbr.Value = 100
                FileClose(1)
                .pbr.Value = 0
                .lstRome1.EndUpdate()
                .tslInfo.Text = "就绪"
            Catch ex As Exception
                FileClose(1)
                MessageBox.Show("无法打开文件！" & vbCrLf & ex.Message, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
                .pbr.Value = 0
                .lstRome1.Items.Clear()
                .lstRome1.Refresh()
                .txtRomePath.Text = ""
                .ofdlg.FileName = ""
                .lstRome1.EndUpdate()

                .tslInfo.Text = "就绪"
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Same writing steps as FileTextSave, but from lstRome2 with file number 2.
    ''' </summary>
    Sub FileRomeSave(ByVal NewPath As String, ByVal frm As frmMain)
        With frm
            FileOpen(2, NewPath, OpenMode.Output, , OpenShare.Shared)
            .tslInfo.Text = "保存文件."
            Dim SaveCount As Integer
            For SaveCount = 0 To (.lstRome2.Items.Count - 1)
                PrintLine(2, .lstRome2.Items.Item(SaveCount).ToString)
                .pbr.Value = Int(((SaveCount + 1) / .lstRome2.Items.Count) * 100)
                Application.DoEvents()
            Next SaveCount
            .tslInfo.Text = "就绪"
            .pbr.Value = 0
            FileClose(2)
        End With
    End Sub
    ' --------------------
    Sub FileKanaOpen(ByVal NewPath As String, ByVal frm As frmMain)
        ' Same reading and rejection steps as FileTextOpen, applied to lstKana1 and txtKanaPath
        ' with file number 6.
        With frm
            .lstKana1.Items.Clear()
            .lstKana2.Items.Clear()
            Dim Str As String
            Dim ReadCount As Long
            Dim ReadCountMax As Long
            ReadCountMax = FileLen(NewPath)
            If ReadCountMax <= 300 Then ReadCountMax = 301
            .pbr.Maximum = 100
            FileOpen(6, NewPath, OpenMode.Input, , OpenShare.Shared)
            .pbr.Value = 0
            Try
                .lstKana1.BeginUpdate()
                .tslInfo.Text = "打开文件."
                Do While Not EOF(6)
                    Str = LineInput(6)

                    If Seek(6) <= ReadCountMax Then
                        .pbr.Value = Int(Seek(6) / ReadCountMax * 100)
                        If FileReadflag = True Then
                            ReadCount += 1

                            .tslInfo.Text = "打开文件→当前读取第" & ReadCount & "行."
                        End If
                    End If

                    If Str.Length <= FileReadLong Then
                        .lstKana1.Items.Add(Str)

                        Application.DoEvents()
                    Else
                        FileClose(6)
                        FileNameAnalyse(NewPath, "")

                        MessageBox.Show("@_@,[" & FileName & "]这真的歌词文本咩?", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        .pbr.Value = 0
                        .lstKana1.Items.Clear()
                        .lstKana1.Refresh()
                        .txtKanaPath.Text = ""
                        .ofdlg.FileName = ""
                        .lstKana1.EndUpdate()

                        .tslInfo.Text = "就绪"

                        Exit Sub
                    End If
                Loop
                .pbr.Value = 100
                FileClose(6)

                .pbr.Value = 0
                .lstKana1.EndUpdate()

                .tslInfo.Text = "就绪"
            Catch ex As Exception
                FileClose(6)
                MessageBox.Show("无法打开文件！" & vbCrLf & ex.Message, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
                .pbr.Value = 0
                .lstKana1.Items.Clear()
                .lstKana1.Refresh()
                .txtKanaPath.Text = ""
                .ofdlg.FileName = ""
                .lstKana1.EndUpdate()

                .tslInfo.Text = "就绪"
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Same writing steps as FileTextSave, but from lstKana2 with file number 5.
    ''' </summary>
    Sub FileKanaSave(ByVal NewPath As String, ByVal frm As frmMain)
        With frm
            FileOpen(5, NewPath, OpenMode.Output, , OpenShare.Shared)
            .tslInfo.Text = "保存文件."
            Dim SaveCount As Integer
            For SaveCount = 0 To (.lstKana2.Items.Count - 1)
                PrintLine(5, .lstKana2.Items.Item(SaveCount).ToString)

                .pbr.Value = Int(((SaveCount + 1) / .lstKana2.Items.Count) * 100)

                Application.DoEvents()
            Next SaveCount
            .tslInfo.Text = "就绪"
            .pbr.Value = 0
            FileClose(5)
        End With
    End Sub

    ''' <summary>
    ''' The caller supplies the lists and the line-length limit Size; lst2 is only cleared, lines go
    ''' into lst1, and tslInfo is never changed here.
    ''' </summary>
    Sub FileTempOpen(ByVal NewPath As String, ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal frm As frmMain, ByVal Size As Integer)
        lst1.Items.Clear()
        lst2.Items.Clear()
        With frm
            Dim Str As String
            Dim ReadCountMax As Long
            ReadCountMax = FileLen(NewPath)
            If ReadCountMax <= 300 Then ReadCountMax = 301
            .pbr.Maximum = 100
            FileOpen(7, NewPath, OpenMode.Input, , OpenShare.Shared)
            .pbr.Value = 0
            Try
                lst1.BeginUpdate()
                Do While Not EOF(7)
                    Str = LineInput(7)

                    If Seek(7) <= ReadCountMax Then
                        .pbr.Value = Int(Seek(7) / ReadCountMax * 100)
                    End If

                    ' Size takes the place of FileReadLong, so the caller decides which line
                    ' length rejects the file.
                    If Str.Length <= Size Then
                        lst1.Items.Add(Str)

                        Application.DoEvents()
                    Else
                        FileClose(7)
                        FileNameAnalyse(NewPath, "")

                        MessageBox.Show("@_@,[" & FileName & "]这真的歌词文本咩?", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        .pbr.Value = 0
                        lst1.Items.Clear()
                        lst1.Refresh()
                        lst1.EndUpdate()

                        Exit Sub
                    End If
                Loop
                .pbr.Value = 100
                FileClose(7)
                .pbr.Value = 0
                lst1.EndUpdate()
            Catch ex As Exception
                ' Unlike the other open routines, this Catch shows no message, so a failed read
                ' leaves the caller with only an empty lst1.
                FileClose(7)
                .pbr.Value = 0
                lst1.Items.Clear()
                lst1.Refresh()
                lst1.EndUpdate()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Writes the items of lst2 to NewPath with file number 8, updating only the progress bar and
    ''' not tslInfo.
    ''' </summary>
    Sub FileTempSave(ByVal NewPath As String, ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal frm As frmMain)
        With frm
            FileOpen(8, NewPath, OpenMode.Output, , OpenShare.Shared)
            Dim SaveCount As Integer
            For SaveCount = 0 To (lst2.Items.Count - 1)
                PrintLine(8, lst2.Items.Item(SaveCount).ToString)
                .pbr.Value = Int(((SaveCount + 1) / lst2.Items.Count) * 100)
                Application.DoEvents()
            Next SaveCount
            .pbr.Value = 0
            FileClose(8)
        End With
    End Sub

    ''' <summary>
    ''' Every accepted line is added to both lst2 and lst1, so after a successful read the two lists
    ''' hold identical copies of the file, read through file number 10.
    ''' </summary>
    Sub FileHZZYOpen(ByVal NewPath As String, ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal frm As frmMain)
        lst1.Items.Clear()
        lst2.Items.Clear()
        With frm
            Dim Str As String
            Dim ReadCount As Long
            Dim ReadCountMax As Long
            ReadCountMax = FileLen(NewPath)
            If ReadCountMax <= 300 Then ReadCountMax = 301
            .pbr.Maximum = 100
            FileOpen(10, NewPath, OpenMode.Input, , OpenShare.Shared)
            .pbr.Value = 0
            Try
                ' Both lists are suspended, and every exit path clears them when needed and calls
                ' EndUpdate on each, so neither list is left frozen.
                lst2.BeginUpdate()
                lst1.BeginUpdate()
                .tslInfo.Text = "打开文件."
                Do While Not EOF(10)
                    Str = LineInput(10)

                    If Seek(10) <= ReadCountMax Then
                        .pbr.Value = Int(Seek(10) / ReadCountMax * 100)
                        If FileReadflag = True Then
                            ReadCount += 1

                            .tslInfo.Text = "打开文件→当前读取第" & ReadCount & "行."
                        End If
                    End If

                    If Str.Length <= FileReadLong Then
                        lst2.Items.Add(Str)

                        lst1.Items.Add(Str)

                        Application.DoEvents()
                    Else
                        FileClose(10)
                        FileNameAnalyse(NewPath, "")

                        MessageBox.Show("@_@,[" & FileName & "]这真的歌词文本咩?", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        .pbr.Value = 0
                        lst2.Items.Clear()
                        lst2.Refresh()
                        lst2.EndUpdate()

                        lst1.Items.Clear()
                        lst1.Refresh()
                        lst1.EndUpdate()

                        .tslInfo.Text = "就绪"

                        Exit Sub
                    End If
                Loop
                .pbr.Value = 100
                FileClose(10)
                .pbr.Value = 0
                lst2.EndUpdate()
                lst1.EndUpdate()

                .tslInfo.Text = "就绪"
            Catch ex As Exception
                FileClose(10)
                .pbr.Value = 0
                lst2.Items.Clear()
                lst2.Refresh()
                lst2.EndUpdate()

                lst1.Items.Clear()
                lst1.Refresh()
                lst1.EndUpdate()

                .tslInfo.Text = "就绪"
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Writes whatever list the caller passes, with file number 11, updating tslInfo and the bar as
    ''' the other save routines do.
    ''' </summary>
    Sub FileHZZYSave(ByVal NewPath As String, ByVal lst As ListBox, ByVal frm As frmMain)
        With frm
            FileOpen(11, NewPath, OpenMode.Output, , OpenShare.Shared)

            .tslInfo.Text = "保存文件."
            Dim SaveCount As Integer

            For SaveCount = 0 To (lst.Items.Count - 1)
                PrintLine(11, lst.Items.Item(SaveCount).ToString)

                .pbr.Value = Int(((SaveCount + 1) / lst.Items.Count) * 100)

                Application.DoEvents()
            Next SaveCount

            .tslInfo.Text = "就绪"
            .pbr.Value = 0
            FileClose(11)
        End With
    End Sub
    ''' <summary>
    ''' Writes the list with file number 12 and leaves both the progress bar and tslInfo unchanged.
    ''' </summary>
    Sub TempHZZYSave(ByVal NewPath As String, ByVal lst As ListBox, ByVal frm As frmMain)
        With frm
            FileOpen(12, NewPath, OpenMode.Output, , OpenShare.Shared)

            Dim SaveCount As Integer
            For SaveCount = 0 To (lst.Items.Count - 1)
                PrintLine(12, lst.Items.Item(SaveCount).ToString)
                Application.DoEvents()
            Next SaveCount
            FileClose(12)
        End With
    End Sub
End Module
