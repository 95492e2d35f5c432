' Converts lines of lyric and text files held in ListBoxes, and splits file paths, with state
' shared through public module fields. Each conversion routine reads every item of a source list
' and rebuilds it character by character. The tools are longest-prefix lookups through
' Base_FanTiZi or Base_HanZiZhuYin, kana and width calls, or romaji window scanning; bracket,
' marker and find-replace rules follow, and the result goes into a target list while frmMain.pbr
' advances. When a lookup has several candidates and automatic mode is off, frmDialog is shown
' modally and strText is read back, with forceFlag ending the run. Path helpers fill FilePath,
' FileName, FileSuffix and FileDir, which the rename routines overwrite.
Imports System.IO

Module modMain

    ''' <summary>
    ''' Folder part of the last analysed path, ending with its separator, as FileNameAnalyse and
    ''' FileNameRevise set it.
    ''' </summary>
    Public FilePath As String                       '该变量存储文件路径 f:\歌曲目录\假名互换\
    ''' <summary>
    ''' Name without folder or suffix from FileNameAnalyse or FileNameRevise; Mod_FileName_Word and
    ''' Mod_FileName_Kana overwrite it with their converted text, but only when that text is
    ''' non-empty.
    ''' </summary>
    Public FileName As String                       '该变量存储文件名   test
    ''' <summary>
    ''' Suffix including its dot, such as ".lrc"; only FileNameRevise sets it here, and it sets ""
    ''' when the name has no dot.
    ''' </summary>
    Public FileSuffix As String                     '该变量存储文件后缀 .lrc
    Public ComDir As String                         '该变量存储同名标记 歌曲目录  在批量转换时用的到
    ''' <summary>
    ''' Relative folder from FileNameAnalyse: FilePath with the ComPath prefix cut off, or "\" when
    ''' ComPath is empty.
    ''' </summary>
    Public FileDir As String                        '该变量存储文件路径  假名互换
    ''' <summary>
    ''' Read as the chosen replacement right after each frmDialog.ShowDialog call; nothing in this
    ''' module assigns it, so its value is whatever it holds when the dialog closes.
    ''' </summary>
    Public strText As String                        '该变量存储窗体赋值
    ''' <summary>
    ''' Checked after each dialog and after each scan step in Mod_Change_Rome. Most routines that
    ''' find it set show a message and reset it, while Mod_Rome_Alphabet and the word branch of
    ''' Mod_FileName_Word return with it still set.
    ''' </summary>
    Public forceFlag As Boolean                     '该变量检测ESC强制退出
    ''' <summary>
    ''' Cleared together with forceFlag when Mod_Change_HZZY_Auto or Mod_HZZY_Revise sees an abort.
    ''' </summary>
    Public onekeyFlag As Boolean                    '该变量检测汉字注音单行自动注音
    Public AutoZYFlag As Boolean                    '该变量检测汉字注音批量自动注音
    ''' <summary>
    ''' Read by Mod_Change_Rome after each Base_Rome_Double call as the text to append.
    ''' Mod_Change_Text, Mod_Change_Kana and Mod_FileName_Word declare a local strJapen that hides
    ''' this field, so in this module only Mod_Change_Rome reads it.
    ''' </summary>
    Public strJapen As String                       '该变量用于 罗马音 转 假名 的 储存
    Public strJapenLast As String                   '该变量用于 罗马音 转 假名 的 储存
    Public strKanaLastOne As String                 '该变量用于 罗马音 转 假名 的 判断的倒数第一个假名
    Public strKanaLastTwo As String                 '该变量用于 罗马音 转 假名 的 判断的倒数第二个假名
    Public strWord As String                        '该变量用于 罗马音 转 假名 的 储存 参与判断的汉字
    Public strWordLastOne As String                 '该变量用于 罗马音 转 假名 的 储存 第一个注音
    Public strWordLastTwo As String                 '该变量用于 罗马音 转 假名 的 储存 第二个注音
    Public strWordLastThree As String               '该变量用于 罗马音 转 假名 的 储存 第三个注音
    Public strWordNextOne As String                 '该变量用于 罗马音 转 假名 的 储存 注音后
    Public strWordNextTwo As String                 '该变量用于 罗马音 转 假名 的 储存
    Public strWordNextThree As String               '该变量用于 罗马音 转 假名 的 储存
    Public LastClearFlag As Boolean                 '该变量用于 罗马音 转 假名  中断一个标记
    ''' <summary>
    ''' Extra offset added to the scan position in Mod_Change_Rome; this module only ever increments
    ''' it, once for each window after which DbAlphabetFlag is True.
    ''' </summary>
    Public AOYIN As Integer                         '该变量用于 罗马音 转 假名  中断一个标记清除
    Public DbAlphabetFlag As Boolean                '该变量用于 罗马音 转 假名  重复标记
    ''' <summary>
    ''' Read after Base_Rome_Double: True joins the result without a space, unless LastKanaFlag and
    ''' EngWordFlag are both True.
    ''' </summary>
    Public SlAlphabetFlag As Boolean                '该变量用于 罗马音 转 假名  重复标记
    Public EngWordFlag As Boolean                   '该变量用于 罗马音 转 假名  英文单词标记
    ''' <summary>
    ''' Cleared by Mod_Change_Rome once it has added the space this flag asks for, so each setting
    ''' yields at most one extra space.
    ''' </summary>
    Public LastKanaFlag As Boolean                  '该变量用于 罗马音 转 假名  变清音标记 如ハ行
    Public strRev As String                         '该变量存储罗马音转假名时的位置值
    Public BracketsF As Boolean                     '罗马音转假名时左引号标记
    Public BracketsB As Boolean                     '罗马音转假名时右引号标记
    Public KanaKind As String                       '该变量是否成对804表单使用开始结束标记
    Public LastKanaKind As String                   '该变量是否成对804表单使用首个标记
    Public zyStrX As Integer                        '该变量存储注音时的位置值
    Public zyStrY As Integer                        '该变量存储注音时的位置值
    Public ZhuYinIndex As Integer                   '该变量存储注音时的ListBox索引值
    ''' <summary>
    ''' Passed with HandFront as the second and third arguments of AutoPhAlValue in AutoCandidate.
    ''' </summary>
    Public HandPhAl As String                       '该变量存储读音
    Public HandFront As String                      '该变量存储注音前一个的值
    ''' <summary>
    ''' Read by the word-mode loops right after Base_WordFlag for the current character. Those loops
    ''' also set it False themselves at the last character or before a protected span, so the
    ''' gathered word is converted.
    ''' </summary>
    Public WordFlag As Boolean                      '该变量判断单词分离
    ''' <summary>
    ''' Per-character output slot: the code reads it after each Base_Kana_To_ call, and each width
    ''' step copies QJBJ into it, so the kana routines always append PJPJ last.
    ''' </summary>
    Public PJPJ As String                           '该变量存储 平假 - 片假
    ''' <summary>
    ''' Read right after Base_Horn_To_AllHorn or Base_Horn_To_HalfHorn as that call's result.
    ''' </summary>
    Public QJBJ As String                           '该变量存储 全角 - 半角
    Public Help_ZY_Flag As Boolean                  '该变量存储帮助文件是从弹出菜单还是菜单打开的

    '文件名合法性判断
    Public Function IsValidFileNameOrPath(ByVal name As String) As Boolean
        ' True only when name holds none of Path.GetInvalidPathChars and Dir$ finds something
        ' matching it; Nothing gives False at once. InStr is 1-based, so any value above 0 is a
        ' hit. The wildcards * and ? are not in that set, so a pattern such as "c:\x\*.lrc" passes
        ' whenever any file matches it.
        If name Is Nothing Then
            Return False
        End If
        Dim myChar As Char
        Dim myIndex As Integer
        For Each myChar In Path.GetInvalidPathChars()
            myIndex = InStr(name, myChar)
            If myIndex > 0 Then Return False
        Next
        ' Dir$ returns the first matching name or "", so a well-formed path to nothing on disk
        ' gives False.
        If Dir$(name) <> "" Then Return True
        Return False
    End Function

    '替换列表项
    Public Sub Mod_Change_Text(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal flag1 As String, ByVal flag2 As String, ByVal cbx1 As CheckBox, ByVal cbx2 As CheckBox, ByVal rb1 As RadioButton, ByVal rb2 As RadioButton, ByVal cbx3 As CheckBox, ByVal txt1 As TextBox, ByVal txt2 As TextBox, ByVal cbx4 As CheckBox, ByVal cbx5 As CheckBox, ByVal cbx6 As CheckBox, ByVal cbx7 As CheckBox)
        ' Rebuilds every item of lst1 into lst2. Per line: cbx6 trims, and cbx2 runs the candidate
        ' conversion (cbx5 by words, otherwise by single characters, with cbx4 taking first
        ' candidates without the dialog). Then cbx1 strips leading [..] groups, rb1 or rb2 cut at
        ' markers when cbx7 is off, and cbx3 replaces txt1 by txt2. With cbx7 on, the markers
        ' instead delimit spans that conversion copies unchanged. The bar advances per line and is
        ' reset at the end, on error or on abort.
        Dim intA As Integer
        Dim intB As Integer
        Dim intC As Integer
        Dim intD As Integer
        lst2.Items.Clear()
        Dim flag As Boolean = False
        Dim char1 As String = ""
        Dim char2 As String = ""
        Dim strWord As String = ""
        ' flag2 supplies an opening and a closing marker: "[]" gives flag2 "[" and Two "]". A
        ' one-character flag2 such as "|" gives Two equal to it, and an empty one gives two empty
        ' strings.
        Dim Two As String = Strings.Right(Strings.Left(flag2, 2), 1) '转完成音标成双的末尾位
        flag2 = Strings.Left(flag2, 1)
        '-------------------
        If cbx7.Checked = True Then
            If rb1.Checked = True Then
                char1 = flag1
                char2 = ""
            End If
            If rb2.Checked = True Then
                char1 = flag2
                char2 = Two
            End If
        End If
        '--------------------
        Dim blflag As Boolean
        Dim blWordFlag As Boolean

        ' Any exception ends the whole run: later lines are skipped, lst2 keeps the lines already
        ' added, and the message names the 1-based line that failed.
        Try
            For intA = 0 To lst1.Items.Count - 1
                ' Protection is reset per line, so an unclosed span never carries into the next
                ' item.
                flag = False
                Dim lstStr As String
                If cbx6.Checked = True Then
                    lstStr = lst1.Items(intA).ToString.Trim '删除空格再处理   
                Else
                    lstStr = lst1.Items(intA).ToString
                End If
                ' Local copy that hides the module field of the same name; the original line is
                ' read from it while lstStr is rebuilt from empty.
                Dim strJapen As String = lstStr
                If cbx2.Checked = True Then
                    lstStr = ""
                    For intB = 1 To strJapen.Length
                        ' The opening marker turns protection on before the test below, so it is
                        ' copied unchanged. The closing marker turns it off first, so it goes
                        ' through conversion itself. When char1 and char2 are the same character
                        ' the first Case always wins, and once protection is on it stays on.
                        Select Case Mid(strJapen, intB, 1)
                            Case char1
                                flag = True
                            Case char2
                                flag = False
                        End Select
                        If flag = True Then
                            lstStr += Mid(strJapen, intB, 1)    '符号内不变
                        Else
                            ' Word mode: characters that leave WordFlag True are gathered in
                            ' strWord. The word is converted when a character arrives that leaves
                            ' WordFlag False, at the line end, or before an opening marker; a word
                            ' "ab" followed by such a character is converted first, and the
                            ' character is appended after it.
                            If cbx5.Checked = True Then
                                '如果存在单词
                                Base_WordFlag(Mid(strJapen, intB, 1))
                                ' At the last character a word character is added here and
                                ' WordFlag cleared, so the conversion below runs on this pass;
                                ' blWordFlag stops the character being appended a second time.
                                If intB = strJapen.Length Then
                                    If WordFlag = True Then
                                        strWord += Mid(strJapen, intB, 1) '遇到 非标记符号则该字符串需要变换
                                        WordFlag = False
                                        blflag = False
                                        blWordFlag = True
                                    End If
                                ElseIf WordFlag = True And Mid(strJapen, intB + 1, 1) = char1 Then  '如果 标记符号 前
                                    WordFlag = False '为一个单词，也需要转换
                                    blflag = True
                                    strWord += Mid(strJapen, intB, 1) '遇到 非标记符号则该字符串需要变换
                                End If
                                If WordFlag = True Then
                                    strWord += Mid(strJapen, intB, 1)
                                Else
                                    '-------------------------------------------------------------------------
                                    If strWord <> "" Then
                                        ' Longest-prefix matching: each pass tries the whole
                                        ' remaining word, then one character shorter, down to one.
                                        ' If neither "abc" nor "ab" matches, the pass handles "a"
                                        ' alone and leaves "bc" for the next pass.
                                        Do
                                            '逐字递减繁体字转换测试
                                            For intC = strWord.Length To 1 Step -1
                                                Dim strSimTra As String = ""
                                                ' The joined text is built from the first candidate
                                                ' of each character and then looked up as a whole,
                                                ' so a prefix counts as matched only through that
                                                ' second lookup. The Exit For below sits on the last
                                                ' iteration and ends nothing early.
                                                For intD = 1 To Left(strWord, intC).Length
                                                    Base_FanTiZi(Mid(Left(strWord, intC), intD, 1))
                                                    strSimTra += strTG.GetValue(0).ToString
                                                    Application.DoEvents()
                                                    If intD = Left(strWord, intC).Length Then
                                                        Base_FanTiZi(strSimTra)
                                                        Exit For
                                                    End If
                                                Next
                                                ' The code takes uFTflag = False after the lookup of
                                                ' the joined prefix as a match and reads that
                                                ' lookup's candidates from strTG.
                                                If uFTflag = False Then
                                                    ' The dialog appears only when cbx4 is off and strTG
                                                    ' holds other than one candidate; otherwise strTG(0)
                                                    ' is used directly.
                                                    If cbx4.Checked = False And strTG.Length <> 1 Then                   '如果有重复项出现弹窗处理
                                                        If cbx6.Checked = True Then
                                                            frmDialog.txt1.Text = lst1.Items(intA).ToString.Trim '删除空格再处理
                                                        Else
                                                            frmDialog.txt1.Text = lst1.Items(intA).ToString      '显示原文
                                                        End If                                                      '显示原文
                                                        frmDialog.txt2.Text = Left(strWord, intC)       '显示简体
                                                        frmDialog.txt3.Text = strTG.GetValue(0).ToString        '第一个候选繁体
                                                        frmDialog.lstText.Items.Clear()
                                                        ' The highlight starts at the length of the output
                                                        ' built so far and spans the prefix length.
                                                        frmDialog.SelectTextX = lstStr.Length                   '定义需要选择的起点
                                                        frmDialog.SelectTextY = Left(strWord, intC).Length      '定义需要选择的长度
                                                        frmDialog.txt1.Select(frmDialog.SelectTextX, frmDialog.SelectTextY)
                                                        For intD = 0 To strTG.Length - 1
                                                            frmDialog.lstText.Items.Add(strTG.GetValue(intD).ToString)      '显示全部繁体
                                                        Next
                                                        frmDialog.ShowDialog()
                                                        lstStr += strText                                       '显示直接修改后的值
                                                    Else
                                                        lstStr += strTG.GetValue(0).ToString                    '显示第一个候选繁体
                                                    End If
                                                    ' Exit Sub skips the reset after End Try, so the
                                                    ' progress bar is cleared here before leaving.
                                                    If forceFlag = True Then
                                                        MessageBox.Show("用户中止！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                        forceFlag = False
                                                        frmMain.pbr.Value = 0
                                                        Exit Sub                                                '弹出窗体体中止则结束查询
                                                    End If
                                                    ' The matched prefix is dropped from strWord, and
                                                    ' Exit For makes the next Do pass start again at the
                                                    ' full remaining length.
                                                    strWord = Mid(strWord, intC + 1)                            '该字之后的赋值到繁体检测
                                                    Exit For

                                                Else                                                            '如果是半角符号
                                                    '其它处理
                                                    If intC = 1 Then
                                                        lstStr += Left(strWord, intC)
                                                        strWord = Mid(strWord, intC + 1)
                                                        Exit For
                                                    End If
                                                End If
                                            Next
                                        Loop Until strWord = ""
                                    End If
                                    ' The current character follows the converted word unless it
                                    ' was already folded into strWord, which happens at the line
                                    ' end or before char1.
                                    If (blWordFlag = False Or intB <> strJapen.Length) And blflag = False Then
                                        lstStr += Mid(strJapen, intB, 1)
                                    End If

                                    ' Word state is cleared after each non-word character so the
                                    ' next word starts empty.
                                    strWord = ""
                                    blflag = False
                                    blWordFlag = False
                                    '--------------------------------------------------------------------
                                End If
                            Else                                     '如果不存在单词 
                                Base_FanTiZi(Mid(strJapen, intB, 1))
                                If uFTflag = False Then                                 '如果非半角符号才会弹窗
                                    If cbx4.Checked = False And strTG.Length <> 1 Then  '如果有重复项出现弹窗处理
                                        '----------------------------------------------------------------------------------------
                                        frmDialog.txt1.Text = strJapen                                                      '显示原文
                                        frmDialog.txt2.Text = Mid(strJapen, intB, 1)
                                        frmDialog.txt3.Text = strTG.GetValue(0).ToString
                                        frmDialog.lstText.Items.Clear()
                                        ' Mid returns one character here, so the start is intB -
                                        ' 1, the 0-based index in the original line: intB 3 gives
                                        ' 2.
                                        frmDialog.SelectTextX = intB - Mid(strJapen, intB, 1).Length                              '定义需要选择的起点
                                        frmDialog.SelectTextY = Mid(strJapen, intB, 1).Length                                     '定义需要选择的长度
                                        frmDialog.txt1.Select(frmDialog.SelectTextX, frmDialog.SelectTextY)
                                        For intD = 0 To strTG.Length - 1
                                            frmDialog.lstText.Items.Add(strTG.GetValue(intD).ToString)      '显示全部繁体
                                        Next
                                        frmDialog.ShowDialog()
                                        lstStr += strText
                                    Else
                                        lstStr += strTG.GetValue(0).ToString
                                    End If
                                    If forceFlag = True Then
                                        MessageBox.Show("用户中止！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        forceFlag = False
                                        frmMain.pbr.Value = 0
                                        Exit Sub                                            '弹出窗体体中止则结束查询 
                                    Else
                                        Continue For
                                    End If
                                Else                                                        '如果是半角符号
                                    lstStr += strTG.GetValue(0).ToString
                                End If                                                          '如果是半角符号
                            End If
                        End If
                    Next intB
                End If
                ' Strips only groups at the very start: "[x][y]text" becomes "text", while "a[b]c"
                ' is left as is. A leading "[" with no "]" anywhere stops the loop, since InStr
                ' then returns 0.
                If cbx1.Checked = True Then
                    '删除以[] 包含的所有文字
                    Do While Left(lstStr, 1) = "["
                        Dim intLeft As Integer
                        intLeft = InStr(lstStr, "]")
                        If intLeft > 1 Then
                            lstStr = lstStr.Remove(0, intLeft)
                        Else
                            Exit Do
                        End If
                    Loop
                End If

                ' Without cbx7, rb1 cuts the line at the first flag1 and drops it and everything
                ' after: "abc#def" with "#" gives "abc". A flag1 at the very start leaves the line
                ' whole, because the cut needs a position above 1, and an empty flag1 changes
                ' nothing.
                If rb1.Checked = True And cbx7.Checked = False Then
                    '  instr(print beautiful girl,is)  instr 返回 print beautiful girl匹配 is 的位置,如果要删除匹配项从+1 的位置开始
                    Dim intLeft As Integer
                    intLeft = InStr(lstStr, flag1)
                    If intLeft > 1 Then '反馈位置
                        lstStr = lstStr.Remove(intLeft - 1)
                    End If
                End If

                If rb2.Checked = True And cbx7.Checked = False Then
                    '取消掉一对[] 标记
                    Do Until InStr(lstStr, flag2) = 0 OrElse InStr(InStr(lstStr, flag2), lstStr, Two) = 0
                        ' Removes each span from flag2 to the first Two after it, including both
                        ' markers, e.g. "ab(cd)ef" with "()" becomes "abef". The search always
                        ' restarts at the first occurrence, and a Two with no flag2 before it stays.
                        lstStr = Left(lstStr, InStr(lstStr, flag2) - 1) + Mid(lstStr, InStr(InStr(lstStr, flag2), lstStr, Two) + Two.Length)
                        ' With a one-character flag2, Two equals it, so each pass finds the same
                        ' marker as both ends and removes only that marker: "a|b|c" becomes "ab|c"
                        ' and then "abc".
                        Application.DoEvents()
                    Loop
                    ' A flag2 left with no closing Two after it cuts off the rest of the line:
                    ' "ab(cd" becomes "ab". One at the very start stays.
                    Dim intLeft As Integer
                    intLeft = InStr(lstStr, flag2)
                    If intLeft > 1 Then '反馈位置
                        lstStr = lstStr.Remove(intLeft - 1)
                    End If
                End If

                ' Replacement runs only with a non-empty search text, one occurrence per pass,
                ' always the leftmost.
                If cbx3.Checked = True And txt1.Text <> "" Then
                    Do Until InStr(lstStr, txt1.Text) = 0
                        ' A replacement that holds the search text, or equals it, would be found
                        ' again without end, so it is made once throughout instead.
                        If InStr(txt2.Text, txt1.Text) <> 0 Then
                            lstStr = Replace(lstStr, txt1.Text, txt2.Text)
                            Exit Do
                        End If
                        ' Rescanning from the start after each splice also removes matches the
                        ' splice itself creates: "aabb" with "ab" replaced by "" becomes "ab" and
                        ' then "", where a single Replace call would leave "ab".
                        lstStr = Left(lstStr, InStr(lstStr, txt1.Text) - 1) + txt2.Text + Mid(lstStr, InStr(lstStr, txt1.Text) + txt1.Text.Length)
                        Application.DoEvents()
                    Loop
                End If
                ' Trimmed again because conversion, marker removal or replacement can leave spaces
                ' at either end.
                If cbx6.Checked = True Then
                    lst2.Items.Add(lstStr.Trim)     '加入处理后的值
                Else
                    lst2.Items.Add(lstStr)          '加入处理后的值
                End If
                lstStr = "" '清空一个缓存
                ' Integer percent of lines done; / divides as Double, so with 3 lines the bar
                ' reads 33, 66 and 100. The body only runs when Count is at least 1, so there is
                ' no division by zero.
                frmMain.pbr.Value = Int((intA + 1) / lst1.Items.Count * 100)
            Next intA
        Catch ex As Exception
            MessageBox.Show("转换失败!处理第[" + (intA + 1).ToString + "]行时出错,请检查以下内容是否正确!" & vbLf & vbCr & lst1.Items(intA).ToString(), "抱歉!请手动修改原文件后重新转换", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        frmMain.pbr.Value = 0
    End Sub

    '转换为假名
    Public Sub Mod_Change_Kana(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal rb1 As RadioButton, ByVal rb2 As RadioButton, _
                               ByVal rb3 As RadioButton, ByVal rb4 As RadioButton, ByVal rb5 As RadioButton, ByVal rb6 As RadioButton, ByVal cbx1 As CheckBox, ByVal txt1 As TextBox, ByVal txt2 As TextBox)
        ' Rebuilds each lst1 item into lst2 one character at a time. With rb3 only the width
        ' changes: rb4 widens, rb5 narrows, and otherwise the character is copied. Without rb3,
        ' rb1 or rb2 first sets the script through the Base_Kana_To_ calls, and rb4 or rb5 then
        ' changes the width of that result, so script always comes before width. cbx1 finally
        ' applies the txt1 to txt2 replacement to the whole line.
        Dim intA As Integer
        Dim intB As Integer
        lst2.Items.Clear()
        '判断是否选择音标 
        Dim strKana As String = ""
        Try
            For intA = 0 To lst1.Items.Count - 1
                Dim strJapen As String = lst1.Items(intA).ToString
                For intB = 1 To strJapen.Length
                    Dim strFont As String = Mid(strJapen, intB, 1)
                    If rb3.Checked = True Then
                        If rb4.Checked = True Then
                            ' The width calls leave their result in QJBJ; copying it into PJPJ
                            ' lets every branch end with the same append.
                            Base_Horn_To_AllHorn(strFont)
                            PJPJ = QJBJ
                        ElseIf rb5.Checked = True Then
                            Base_Horn_To_HalfHorn(strFont)
                            PJPJ = QJBJ

                        Else
                            PJPJ = strFont
                        End If
                    Else
                        If rb1.Checked = True Then '转为平假名
                            ' The script result is read from PJPJ and fed to the width step below.
                            Base_Kana_To_Hiragana(strFont)
                        ElseIf rb2.Checked = True Then '转为片假名
                            Base_Kana_To_Katakana(strFont)
                        End If
                        If rb4.Checked = True Then  '转为全角
                            Base_Horn_To_AllHorn(PJPJ)
                            PJPJ = QJBJ
                        ElseIf rb5.Checked = True Then '转为半角
                            Base_Horn_To_HalfHorn(PJPJ)
                            PJPJ = QJBJ
                        End If
                    End If
                    strKana += PJPJ '加入处理后的值
                Next
                If cbx1.Checked = True And txt1.Text <> "" Then '如果选中替换且有文字
                    Do Until InStr(strKana, txt1.Text) = 0 '直到搜索不到你要替换的字符串时停止
                        ' A replacement that holds the search text, or equals it, would be found
                        ' again without end, so it is made once throughout instead.
                        If InStr(txt2.Text, txt1.Text) <> 0 Then
                            strKana = Replace(strKana, txt1.Text, txt2.Text)
                            Exit Do
                        End If
                        ' Example: "kakaka" with "ka" replaced by "ga" becomes "gakaka", "gagaka"
                        ' and "gagaga" over three passes.
                        strKana = Left(strKana, InStr(strKana, txt1.Text) - 1) + txt2.Text + Mid(strKana, InStr(strKana, txt1.Text) + txt1.Text.Length)
                        Application.DoEvents()
                    Loop
                End If
                lst2.Items.Add(strKana)
                strKana = ""
                frmMain.pbr.Value = Int((intA + 1) / lst1.Items.Count * 100)
                Application.DoEvents()
            Next intA
        Catch ex As Exception
            MessageBox.Show("转换失败!处理第[" + (intA + 1).ToString + "]行时出错,请检查以下内容是否正确!" & vbLf & vbCr & lst1.Items(intA).ToString(), "抱歉!请手动修改原文件后重新转换", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        frmMain.pbr.Value = 0
    End Sub

    '转换为罗马音
    Public Sub Mod_Change_Rome(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal cbx1 As CheckBox, ByVal cbx2 As CheckBox, ByVal cbx3 As CheckBox, ByVal txt1 As TextBox, ByVal txt2 As TextBox)
        '判断是否选择音标 
        Dim intA As Integer
        ' Turns each lst1 item into a spaced line in lst2. The item is trimmed and, with cbx2,
        ' first passed through Mod_Rome_Alphabet, where cbx3 picks automatic first readings. A
        ' four-character window then moves along it; Base_Rome_Double runs on each window, and
        ' strJapen is appended with or without a leading space as the flags decide. Spaces are
        ' then collapsed and removed next to brackets and opening quotes, cbx1 applies the
        ' replacement, and the trimmed line is added.
        lst2.Items.Clear()
        Dim intB As Integer
        Dim japen As String = ""
        Dim strKana As String = ""
        Try
            For intA = 0 To lst1.Items.Count - 1
                If cbx2.Checked = True Then
                    japen = Mod_Rome_Alphabet(lst1.Items(intA).ToString.Trim, cbx3) '删除行前行后空格
                Else
                    japen = lst1.Items(intA).ToString.Trim '不分析字母时也要删除行前行后空格

                End If
                If japen.Length > 0 Then
                    LastClearFlag = True '判断是否受变清音影响 用于在判断繁体时是否要在繁体后加察察察等
                    For intB = 1 To japen.Length
                        ' The window starts at intB + AOYIN, so each skip recorded in AOYIN moves
                        ' it one character further. Once it starts past the end, Mid returns ""
                        ' and the scan stops: with five characters and AOYIN 1 this happens at
                        ' intB 5. With AOYIN at 0 the window is never empty inside the loop, so
                        ' Mod_Rome_Variable_Clear runs only after AOYIN has grown.
                        If Mid(japen, intB + AOYIN, 4) <> "" Then '检测四个字母是否能转换 
                            Base_Rome_Double(Mid(japen, intB + AOYIN, 4))
                            ' With SlAlphabetFlag True, strJapen is joined without a space. The
                            ' exception is when LastKanaFlag and EngWordFlag are both True: then
                            ' one space is added and LastKanaFlag cleared.
                            If SlAlphabetFlag = True Then
                                If LastKanaFlag = True And EngWordFlag = True Then '如果有英文单词出现才会判断是否变清音 和实际与清音添加空格的值最近
                                    LastKanaFlag = False
                                    strKana += " " + strJapen
                                Else
                                    strKana += strJapen '单个的英文字母和清音一样
                                End If
                            Else
                                ' Every other result gets a leading space, and DbAlphabetFlag also
                                ' shifts later windows one character on.
                                strKana += " " + strJapen '添加空格 可以是连送音 如ます 然后是输出平假名  转罗马音
                                If DbAlphabetFlag = True Then
                                    AOYIN = AOYIN + 1 '如果检测到ます 则下次检测32位 表示又多看了一位
                                End If
                            End If
                        Else
                            Mod_Rome_Variable_Clear()
                            LastClearFlag = True '如果转换中断 则ます次就不要加空格 因为有空格处理过了
                            Exit For '如果检测完 则直接中断
                        End If
                        ' Mod_Rome_Alphabet returns with forceFlag still set after an abort, so
                        ' for a non-empty line this check on the first window ends the run.
                        If forceFlag = True Then
                            MessageBox.Show("用户中止！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            forceFlag = False
                            frmMain.pbr.Value = 0
                            Exit Sub
                        End If
                    Next intB
                End If

                ' Collapses runs of spaces one pair per pass: "a   b" becomes "a  b" and then "a
                ' b".
                Do Until InStr(strKana, "  ") = 0
                    strKana = Left(strKana, InStr(strKana, "  ") - 1) + " " + Mid(strKana, InStr(strKana, "  ") + 2)
                Loop
                ' 具体情况具体处理
                Do Until InStr(strKana, "( ") = 0
                    strKana = Left(strKana, InStr(strKana, "( ") - 1) + "(" + Mid(strKana, InStr(strKana, "( ") + 2)
                Loop
                Do Until InStr(strKana, " )") = 0
                    strKana = Left(strKana, InStr(strKana, " )") - 1) + ")" + Mid(strKana, InStr(strKana, " )") + 2)
                Loop
                Do Until InStr(strKana, "（ ") = 0
                    strKana = Left(strKana, InStr(strKana, "（ ") - 1) + "（" + Mid(strKana, InStr(strKana, "（ ") + 2)
                Loop
                ' Example: "a） b" becomes "a）b" here, and "a ）" becomes "a）" in the next loop.
                Do Until InStr(strKana, "） ") = 0
                    strKana = Left(strKana, InStr(strKana, "） ") - 1) + "）" + Mid(strKana, InStr(strKana, "） ") + 2)
                Loop
                Do Until InStr(strKana, " ）") = 0
                    strKana = Left(strKana, InStr(strKana, " ）") - 1) + "）" + Mid(strKana, InStr(strKana, " ）") + 2)
                Loop
                Do Until InStr(strKana, "［ ") = 0
                    strKana = Left(strKana, InStr(strKana, "［ ") - 1) + "［" + Mid(strKana, InStr(strKana, "［ ") + 2)
                Loop
                Do Until InStr(strKana, "］ ") = 0
                    strKana = Left(strKana, InStr(strKana, "］ ") - 1) + "］" + Mid(strKana, InStr(strKana, "］ ") + 2)
                Loop
                Do Until InStr(strKana, " ］") = 0
                    strKana = Left(strKana, InStr(strKana, " ］") - 1) + "］" + Mid(strKana, InStr(strKana, " ］") + 2)
                Loop
                Do Until InStr(strKana, "｛ ") = 0
                    strKana = Left(strKana, InStr(strKana, "｛ ") - 1) + "｛" + Mid(strKana, InStr(strKana, "｛ ") + 2)
                Loop
                Do Until InStr(strKana, "｝ ") = 0
                    strKana = Left(strKana, InStr(strKana, "｝ ") - 1) + "｝" + Mid(strKana, InStr(strKana, "｝ ") + 2)
                Loop
                Do Until InStr(strKana, " ｝") = 0
                    strKana = Left(strKana, InStr(strKana, " ｝") - 1) + "｝" + Mid(strKana, InStr(strKana, " ｝") + 2)
                Loop
                Do Until InStr(strKana, "「 ") = 0
                    strKana = Left(strKana, InStr(strKana, "「 ") - 1) + "「" + Mid(strKana, InStr(strKana, "「 ") + 2)
                Loop
                Do Until InStr(strKana, "『 ") = 0
                    strKana = Left(strKana, InStr(strKana, "『 ") - 1) + "『" + Mid(strKana, InStr(strKana, "『 ") + 2)
                Loop
                ' In VB literals a doubled quote stands for one, so """ " is a quote followed by a
                ' space and """" is a single quote.
                Do Until InStr(strKana, """ ") = 0
                    strKana = Left(strKana, InStr(strKana, """ ") - 1) + """" + Mid(strKana, InStr(strKana, """ ") + 2)
                Loop
                ' ChrW builds the characters from their Unicode code points U+201C and U+FF02; &
                ' and + both join strings here.
                Do Until InStr(strKana, ChrW(&H201C) & " ") = 0
                    strKana = Left(strKana, InStr(strKana, ChrW(&H201C) & " ") - 1) + ChrW(&H201C) + Mid(strKana, InStr(strKana, ChrW(&H201C) & " ") + 2)
                Loop
                Do Until InStr(strKana, ChrW(&HFF02) & " ") = 0
                    strKana = Left(strKana, InStr(strKana, ChrW(&HFF02) & " ") - 1) + ChrW(&HFF02) + Mid(strKana, InStr(strKana, ChrW(&HFF02) & " ") + 2)
                Loop
                If cbx1.Checked = True And txt1.Text <> "" Then '如果选中替换且有文字
                    Do Until InStr(strKana, txt1.Text) = 0 '直到搜索不到你要替换的字符串时停止
                        ' A replacement that holds the search text, or equals it, would be found
                        ' again without end, so it is made once throughout instead.
                        If InStr(txt2.Text, txt1.Text) <> 0 Then
                            strKana = Replace(strKana, txt1.Text, txt2.Text)
                            Exit Do
                        End If
                        ' Each pass splices only the first occurrence, so the text after the
                        ' replacement is rescanned from the start of the line.
                        strKana = Left(strKana, InStr(strKana, txt1.Text) - 1) + txt2.Text + Mid(strKana, InStr(strKana, txt1.Text) + txt1.Text.Length)
                        Application.DoEvents()
                    Loop
                End If
                ' Trim drops the leading space that the first appended result usually carries.
                lst2.Items.Add(strKana.Trim) '删除行前行后空格
                strKana = ""
                frmMain.pbr.Value = Int((intA + 1) / lst1.Items.Count * 100)
                Application.DoEvents()
            Next intA
        Catch ex As Exception
            MessageBox.Show("转换失败!处理第[" + (intA + 1).ToString + "]行时出错,请检查以下内容是否正确!" & vbLf & vbCr & lst1.Items(intA).ToString(), "抱歉!请手动修改原文件后重新转换", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        frmMain.pbr.Value = 0
    End Sub

    ''' <summary>
    ''' Returns strInput with matched text replaced by lookup results. It first expands 々, then
    ''' repeatedly takes the longest prefix that Base_HanZiZhuYin resolves, with uHZflag False
    ''' counted as resolved. It appends strZY(0), or, when cbx1 is off and several candidates exist,
    ''' the strText left by the dialog. A single unresolved character is copied as is. On abort it
    ''' returns the partial result at once.
    ''' </summary>
    Public Function Mod_Rome_Alphabet(ByVal strInput As String, ByVal cbx1 As CheckBox) As String
        'intA 罗马音字典 ListBox中的索引
        '判断汉字与相应的音标是否一致 但是有可能有显示字母的。
        Dim intA As Integer
        Dim intB As Integer
        Dim strTemp As String = ""
        Dim strTemp1 As String = ""
        For intB = 1 To strInput.Length
            ' Each 々 is replaced by the character before it, so "人々" becomes "人人"; a 々 at the very
            ' start is dropped, since Right of an empty string is empty.
            If Mid(strInput, intB, 1) <> "々" Then
                strTemp = strTemp + Mid(strInput, intB, 1)
            Else
                strTemp = strTemp + Strings.Right(strTemp, 1)
            End If
        Next
        ' Each pass consumes at least one character: a matched prefix, a prefix ending in ")", or
        ' a single unmatched character.
        Do Until strTemp = ""
            For intA = strTemp.Length To 1 Step -1
                Base_HanZiZhuYin(Left(strTemp, intA))        '逐字递减汉字转注音测试
                If uHZflag = False Then               '其中有一个能够转换就退出
                    If cbx1.Checked = False And strZY.Length <> 1 Then                   '如果有重复项出现弹窗处理
                        frmDialog.txt1.Text = strInput      '显示原文
                        frmDialog.txt2.Text = Left(strTemp, intA)       '显示汉字
                        frmDialog.txt3.Text = strZY.GetValue(0).ToString        '第一个候选繁体
                        frmDialog.lstText.Items.Clear()
                        ' Characters already consumed equal strInput.Length minus what remains;
                        ' this is the 0-based start of the prefix in strInput when no leading 々
                        ' was dropped, so 6 characters with 4 left give start 2.
                        frmDialog.SelectTextX = strInput.Length - strTemp.Length  '定义需要选择的起点
                        frmDialog.SelectTextY = Left(strTemp, intA).Length      '定义需要选择的长度
                        frmDialog.txt1.Select(frmDialog.SelectTextX, frmDialog.SelectTextY)
                        ' intB is free to reuse: the expansion loop that used it has finished.
                        For intB = 0 To strZY.Length - 1
                            frmDialog.lstText.Items.Add(strZY.GetValue(intB).ToString)      '显示全部繁体
                        Next
                        frmDialog.ShowDialog()
                        strTemp1 += strText                                       '显示直接修改后的值
                    Else
                        ' Outside the dialog case, a matched prefix ending in ")" is copied as
                        ' typed, not replaced; it advances strTemp itself, so Exit For skips the
                        ' shared advance below.
                        If Strings.Right(Left(strTemp, intA), 1) = ")" Then '如果遇到括号停止处理
                            strTemp1 += Left(strTemp, intA) '当遇到    ("狼说：没关系。你可以回去，我们会去抓你。)  这是的处理
                            strTemp = Mid(strTemp, intA + 1)
                            Exit For
                        End If                                       '如果要自动转换 则取默认前两个
                        strTemp1 += strZY.GetValue(0).ToString                    '显示第一个音标
                    End If
                    strTemp = Mid(strTemp, intA + 1)                            '切换处理字符串
                    ' On abort the partial result is returned and forceFlag is left set for the
                    ' caller.
                    If forceFlag = True Then
                        Return strTemp1
                    Else
                        Exit For
                    End If
                Else                                                        '其它处理
                    ' Left(strTemp, intA).Length is 1 only when intA is 1, so an unmatched
                    ' character is copied only after every longer prefix has failed.
                    If Left(strTemp, intA).Length = 1 Then
                        strTemp1 += Left(strTemp, intA)                          '处于英文转假名时不转汉字为音标  
                        strTemp = Mid(strTemp, intA + 1)
                        Exit For
                    End If
                End If
            Next
            Application.DoEvents()
        Loop
        Return strTemp1
    End Function

    '替换
    Public Sub Mod_Change_Find(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal cbx1 As CheckBox, ByVal cbx2 As CheckBox, ByVal txt1 As TextBox, ByVal txt2 As TextBox, ByVal strfile As String, ByVal lst3 As ListBox)
        ' Copies each lst1 item to lst2, trimming it with cbx2 and, with cbx1 and a non-empty
        ' txt1, replacing txt1 by txt2. The first line in the run that holds a match adds one
        ' notice naming strfile to lst3. blFlag keeps that to one notice per call however many
        ' lines match.
        Dim intA As Integer
        lst2.Items.Clear()
        Dim strTemp As String = ""
        Dim blFlag As Boolean = True
        Try
            For intA = 0 To lst1.Items.Count - 1
                Dim lstStr As String
                If cbx2.Checked = True Then
                    lstStr = lst1.Items(intA).ToString.Trim '删除空格再处理   
                Else
                    lstStr = lst1.Items(intA).ToString
                End If
                If cbx1.Checked = True And txt1.Text <> "" Then

                    Do Until InStr(lstStr, txt1.Text) = 0
                        ' A replacement that holds the search text, or equals it, would be found
                        ' again without end, so it is made once throughout instead.
                        If InStr(txt2.Text, txt1.Text) <> 0 Then
                            lstStr = Replace(lstStr, txt1.Text, txt2.Text)
                            strTemp = strfile
                            Exit Do
                        End If
                        lstStr = Left(lstStr, InStr(lstStr, txt1.Text) - 1) + txt2.Text + Mid(lstStr, InStr(lstStr, txt1.Text) + txt1.Text.Length)
                        Application.DoEvents()
                        ' Set after each splice, so a non-empty strTemp means this line had at
                        ' least one match; it is cleared again for every line.
                        strTemp = strfile
                    Loop
                End If
                If strTemp <> "" And blFlag = True Then
                    lst3.Items.Add("文件『" + strTemp + "』发现匹配项,已替换!")
                    blFlag = False
                End If
                strTemp = ""
                If cbx2.Checked = True Then
                    lst2.Items.Add(lstStr.Trim)     '加入处理后的值
                Else
                    lst2.Items.Add(lstStr)     '加入处理后的值
                End If

                lstStr = "" '清空一个缓存
                frmMain.pbr.Value = Int((intA + 1) / lst1.Items.Count * 100)
            Next intA
        Catch ex As Exception
            MessageBox.Show("转换失败!处理第[" + (intA + 1).ToString + "]行时出错,请检查以下内容是否正确!" & vbLf & vbCr & lst1.Items(intA).ToString(), "抱歉!请手动修改原文件后重新转换", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        frmMain.pbr.Value = 0
    End Sub

    '移到罗马音
    Public Sub Move_To_Rome(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal path As String)
        '窗体二清空 用于处理
        frmMain.lstRome1.Items.Clear()
        ' Resets frmMain's romaji panel and shows path, then appends the text of every lst1 item
        ' to lst2 with progress. lst2 starts empty only when it is one of the two lists cleared
        ' here.
        frmMain.lstRome2.Items.Clear()
        frmMain.rtxtRome.Text = ""                          '清空缓存
        frmMain.txtRomePath.Text = path
        frmMain.tslInfo.Text = "移至音标处理列表."
        Dim intA As Integer
        For intA = 0 To lst1.Items.Count - 1
            lst2.Items.Add(lst1.Items(intA).ToString)       '将已确定的选中的文件显示出来
            frmMain.pbr.Value = Int((intA + 1) / lst1.Items.Count * 100)
            Application.DoEvents()
        Next
        frmMain.tslInfo.Text = "就绪"
        frmMain.pbr.Value = 0
    End Sub

    '移到假名互换
    Public Sub Move_To_Kana(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal path As String)
        '窗体二清空 用于处理
        frmMain.lstKana1.Items.Clear()
        ' Same steps as Move_To_Rome for the kana panel: clear it, show path, and append lst1 as
        ' text with progress.
        frmMain.lstKana2.Items.Clear()
        frmMain.rtxtKanaText.Text = ""                          '清空缓存
        frmMain.txtKanaPath.Text = path
        frmMain.tslInfo.Text = "移至假名互换列表."
        Dim intA As Integer
        For intA = 0 To lst1.Items.Count - 1
            lst2.Items.Add(lst1.Items(intA).ToString)       '将已确定的选中的文件显示出来
            frmMain.pbr.Value = Int((intA + 1) / lst1.Items.Count * 100)
            Application.DoEvents()
        Next
        frmMain.tslInfo.Text = "就绪"
        frmMain.pbr.Value = 0
    End Sub

    '移到汉字注音
    Public Sub Move_To_HZZY(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal lst3 As ListBox, ByVal path As String)
        ' Both target lists passed in are cleared, and each receives its own copy of every lst1
        ' item.
        frmMain.txtZYpath.Text = ""
        frmMain.txtZYpath.Text = path
        lst2.Items.Clear()
        lst3.Items.Clear()
        frmMain.tslInfo.Text = "移至汉字注音列表."
        Dim intA As Integer
        For intA = 0 To lst1.Items.Count - 1
            lst2.Items.Add(lst1.Items(intA).ToString)       '将已确定的选中的文件显示出来
            lst3.Items.Add(lst1.Items(intA).ToString)       '将已确定的选中的文件显示出来
            frmMain.pbr.Value = Int((intA + 1) / lst1.Items.Count * 100)
            Application.DoEvents()
        Next
        frmMain.tslInfo.Text = "就绪"
        frmMain.pbr.Value = 0
    End Sub

    '移到临时处理
    Public Sub Move_To_Temp(ByVal lst1 As ListBox, ByVal lst2 As ListBox, ByVal frm As frmMain)
        ' Copies the other way round, from lst2 into the cleared lst1. Progress goes to frm.pbr
        ' while the status text goes through the default frmMain instance; these are the same form
        ' only when frm is that instance.
        lst1.Items.Clear()
        frmMain.tslInfo.Text = "批量转换处理中."

        Dim intA As Integer
        For intA = 0 To lst2.Items.Count - 1
            lst1.Items.Add(lst2.Items(intA).ToString)       '将已确定的选中的文件显示出来
            frm.pbr.Value = Int((intA + 1) / lst2.Items.Count * 100)
            Application.DoEvents()
        Next
        frmMain.tslInfo.Text = "就绪"
        frm.pbr.Value = 0
    End Sub

    '重命名标题批量处理-汉字转注音
    Public Sub Mod_FileName_Word(ByVal cbx1 As CheckBox, ByVal cbx2 As CheckBox, ByVal cbx3 As CheckBox, ByVal File As String)
        ' Converts a file name with the same lookups as Mod_Change_Text and stores the result in
        ' FileName, only when cbx1 is checked and the result is non-empty. cbx3 chooses word mode,
        ' which has no protected spans here, and cbx2 takes first candidates without the dialog.
        ' An abort in either mode leaves FileName as it was.
        Dim intA As Integer
        '重命名标题 - 汉字处理
        If cbx1.Checked = True Then '只有选中得时候每首歌的标题才有变化
            Dim strJapen As String = ""
            Dim strFirst As String = File          '步骤一：取歌名
            Dim char3 As String = ""
            ' blflag records that the last character was folded into char3, so it is not appended
            ' again after conversion.
            Dim blflag As Boolean
            For intA = 1 To strFirst.Length
                If cbx3.Checked = True Then                                '如果选定只处理单词

                    Base_WordFlag(Mid(strFirst, intA, 1))
                    ' For "ab" with both characters word characters, "a" is gathered, then "b" is
                    ' gathered here and WordFlag cleared. "ab" is converted in the same pass, with
                    ' nothing appended after it.
                    If intA = strFirst.Length Then
                        If WordFlag = True Then
                            char3 += Mid(strFirst, intA, 1) '遇到 非单词字符 则该字符串需要转换
                            WordFlag = False '为一个单词，也需要转换
                            blflag = True
                        End If
                    End If
                    If WordFlag = True Then ' 如果非标记符号则累积字符直至遇到标记符号
                        char3 += Mid(strFirst, intA, 1)
                    Else
                        If char3 <> "" Then '  先判断字符串中遇到标记符号且非第一个标记符号暂存的字符串值是否不为空
                            Do
                                '逐字递减繁体字转换测试
                                For intB = char3.Length To 1 Step -1
                                    Dim strSimTra As String = ""
                                    For intC = 1 To Left(char3, intB).Length
                                        Base_FanTiZi(Mid(Left(char3, intB), intC, 1))
                                        strSimTra += strTG.GetValue(0).ToString
                                        Application.DoEvents()
                                        If intC = Left(char3, intB).Length Then
                                            Base_FanTiZi(strSimTra)
                                            Exit For
                                        End If
                                    Next
                                    If uFTflag = False Then
                                        If cbx2.Checked = False And strTG.Length <> 1 Then                   '如果有重复项出现弹窗处理
                                            frmDialog.txt1.Text = File
                                            frmDialog.txt2.Text = Left(char3, intB)        '显示简体
                                            frmDialog.txt3.Text = strTG.GetValue(0).ToString        '第一个候选繁体
                                            frmDialog.lstText.Items.Clear()
                                            ' The highlight starts at the length of the converted
                                            ' output so far.
                                            frmDialog.SelectTextX = strJapen.Length                   '定义需要选择的起点
                                            frmDialog.SelectTextY = Left(char3, intB).Length      '定义需要选择的长度
                                            frmDialog.txt1.Select(frmDialog.SelectTextX, frmDialog.SelectTextY)
                                            For intC = 0 To strTG.Length - 1
                                                frmDialog.lstText.Items.Add(strTG.GetValue(intC).ToString)      '显示全部繁体
                                            Next
                                            frmDialog.ShowDialog()
                                            strJapen += strText                                       '显示直接修改后的值
                                        Else
                                            strJapen += strTG.GetValue(0).ToString                    '显示第一个候选繁体
                                        End If
                                        ' This word-mode abort returns silently with forceFlag
                                        ' still set and the progress bar untouched; the
                                        ' character-mode abort below clears the flag and shows the
                                        ' message.
                                        If forceFlag = True Then Exit Sub  '弹出窗体体中止则结束查询
                                        char3 = Mid(char3, intB + 1)                            '该字之后的赋值到繁体检测
                                        Exit For
                                    Else
                                        If intB = 1 Then
                                            strJapen += Left(char3, intB)
                                            char3 = Mid(char3, intB + 1)
                                            Exit For
                                        End If
                                    End If
                                Next
                            Loop Until char3 = ""
                        End If
                        If blflag = False Then
                            strJapen += Mid(strFirst, intA, 1)
                        End If
                        char3 = ""
                        blflag = False
                    End If
                Else                                                '如果不是只处理单词

                    Base_FanTiZi(Mid(strFirst, intA, 1))
                    If uFTflag = False Then                                 '如果非半角符号才会弹窗
                        If cbx2.Checked = False And strTG.Length <> 1 Then  '如果有重复项出现弹窗处理
                            '----------------------------------------------------------------------------------------
                            frmDialog.txt1.Text = File                                     '显示原文
                            frmDialog.txt2.Text = Mid(strFirst, intA, 1)
                            frmDialog.txt3.Text = strTG.GetValue(0).ToString
                            frmDialog.lstText.Items.Clear()
                            ' Mid returns one character, so this is intA - 1, the 0-based index in
                            ' File.
                            frmDialog.SelectTextX = intA - Mid(strFirst, intA, 1).Length                              '定义需要选择的起点
                            frmDialog.SelectTextY = Mid(strFirst, intA, 1).Length                                     '定义需要选择的长度
                            frmDialog.txt1.Select(frmDialog.SelectTextX, frmDialog.SelectTextY)
                            For intC = 0 To strTG.Length - 1
                                frmDialog.lstText.Items.Add(strTG.GetValue(intC).ToString)      '显示全部繁体
                            Next

                            frmDialog.ShowDialog()
                            strJapen += strText
                        Else
                            strJapen += strTG.GetValue(0).ToString
                        End If
                        If forceFlag = True Then
                            MessageBox.Show("用户中止！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            forceFlag = False
                            frmMain.pbr.Value = 0
                            Exit Sub                                            '弹出窗体体中止则结束查询 
                        End If
                    Else                                                        '如果是半角符号
                        strJapen += strTG.GetValue(0).ToString
                    End If                                                          '如果是半角符号
                End If
            Next intA
            ' An empty result, as from an empty File, leaves FileName unchanged.
            If strJapen <> "" Then FileName = strJapen
        End If
    End Sub

    '重命名标题批量处理-音标处理
    Public Sub Mod_FileName_Kana(ByVal rb1 As RadioButton, ByVal rb2 As RadioButton, ByVal rb3 As RadioButton, ByVal rb4 As RadioButton, ByVal rb5 As RadioButton, ByVal rb6 As RadioButton, ByVal File As String)
        ' Converts File one character at a time and stores the result in FileName when it is
        ' non-empty. Unlike Mod_Change_Kana, every path ends in a width call. With rb3 only the
        ' width changes, rb4 widening and anything else narrowing. Otherwise rb1 picks
        ' Base_Kana_To_Hiragana, anything else Base_Kana_To_Katakana, and that result then goes to
        ' the width call.
        Dim intA As Integer
        Dim strFirst As String = File          '步骤一：取歌名
        Dim strKana As String
        Dim strOutput As String = ""
        For intA = 1 To strFirst.Length
            '假名处理
            strKana = Mid(strFirst, intA, 1)
            If rb3.Checked = True Then
                If rb4.Checked = True Then
                    Base_Horn_To_AllHorn(strKana)
                    PJPJ = QJBJ
                Else
                    Base_Horn_To_HalfHorn(strKana)
                    PJPJ = QJBJ
                End If
            Else
                If rb1.Checked = True Then '转为平假名
                    Base_Kana_To_Hiragana(strKana)
                Else
                    '对于片假名与全部片假名进行处理
                    Base_Kana_To_Katakana(strKana)
                End If
                If rb4.Checked = True Then
                    Base_Horn_To_AllHorn(PJPJ)
                    PJPJ = QJBJ
                Else
                    Base_Horn_To_HalfHorn(PJPJ)
                    PJPJ = QJBJ
                End If
            End If
            strOutput += PJPJ
        Next
        If strOutput <> "" Then FileName = strOutput
    End Sub

    '重命名标题批量处理-文字替换
    Public Function Mod_FileName_Replace(ByVal input As String, ByVal txt1 As TextBox, ByVal txt2 As TextBox) As String
        ' Returns input with txt1 replaced by txt2 using the same splice loop. Nothing changes
        ' when txt1 or input is empty, or when txt2 is empty and input equals txt1 exactly. So "x"
        ' with "x" replaced by "" stays "x", while "xx" becomes "x" and then "".
        Dim strTemp As String = input
        Dim blflag As Boolean = False
        If txt1.Text <> "" Then
            If txt2.Text <> "" Then
                blflag = True
            Else
                If input <> txt1.Text Then
                    blflag = True
                Else
                    blflag = False
                End If
            End If
        Else
            blflag = False
        End If

        If blflag = True And input <> "" Then
            Do Until InStr(strTemp, txt1.Text) = 0
                ' A replacement that holds the search text, or equals it, would be found
                ' again without end, so it is made once throughout instead.
                If InStr(txt2.Text, txt1.Text) <> 0 Then
                    strTemp = Replace(strTemp, txt1.Text, txt2.Text)
                    Exit Do
                End If
                strTemp = Left(strTemp, InStr(strTemp, txt1.Text) - 1) + txt2.Text + Mid(strTemp, InStr(strTemp, txt1.Text) + txt1.Text.Length)
                Application.DoEvents()
            Loop
        End If
        Return strTemp
    End Function

    ''' <summary>
    ''' Splits a .lrc, .txt or .rtf path (any case) at its last "\" or the machine's own path
    ''' separator. Example: "f:\songs\a\test.lrc" with ComPath "f:\songs" gives FileName "test",
    ''' FilePath "f:\songs\a\" and FileDir "\a\". Another suffix, or a path without a separator,
    ''' leaves the fields unchanged.
    ''' </summary>
    Public Sub FileNameAnalyse(ByVal path As String, ByVal ComPath As String)
        ' LCase of the last four characters lets ".LRC" or ".Txt" match too. All three suffixes
        ' are four characters long, which the name cut below relies on.
        If {".lrc", ".txt", ".rtf"}.Contains(LCase(Strings.Right(path, 4))) Then
            Dim i As Integer = path.Length
            For x = i To 1 Step -1
                ' VB names ignore case, so the parameter path hides System.IO.Path here and the
                ' class is reached through IO.Path. Scanning from the end makes the first hit the
                ' last separator.
                If (Mid(path, x, 1) = "\" Or Mid(path, x, 1) = IO.Path.DirectorySeparatorChar) Then
                    FileName = Right(path, Len(path) - x)   '返回窗体二的歌曲名  
                    FileName = Left(FileName, Len(FileName) - 4)   '取歌名  
                    FilePath = Left(path, x)     '返回窗体二的文件夹 
                    ' FileDir is FilePath without its first ComPath.Length characters, which is
                    ' the relative part only when FilePath begins with ComPath. With a trailing
                    ' separator, "f:\songs\" and "f:\songs\a\" give "a\" rather than "\a\".
                    If (ComPath <> "") Then FileDir = Strings.Mid(FilePath, ComPath.Length + 1)   '如果原文件目录不为空 则取其下的相对目录
                    If (ComPath = "") Then FileDir = "\"  '如果原文件目录为空 则包含所有目录
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Splits path at the last "\" or the machine's own path separator and the name at its last
    ''' ".", keeping the dot in FileSuffix.
    ''' Example: "f:\a\test.lrc" gives FilePath "f:\a\", FileName "test", FileSuffix ".lrc".
    ''' </summary>
    Public Sub FileNameRevise(ByVal path As String)
        Dim intA As Integer
        Dim intB As Integer
        Dim intLen As Integer = path.Length
        For intA = intLen To 1 Step -1
            If Mid(path, intA, 1) = "\" Or Mid(path, intA, 1) = IO.Path.DirectorySeparatorChar Then
                FileName = Right(path, Len(path) - intA)   '返回窗体二的歌曲名  
                FilePath = Left(path, intA)     '返回窗体二的文件夹
                ' A name without "." stays whole in FileName and has no suffix. A path without a
                ' separator changes nothing.
                FileSuffix = ""
                For intB = FileName.Length To 1 Step -1
                    If Mid(FileName, intB, 1) = "." Then
                        ' Right with Len - intB + 1 keeps the dot: "test.lrc" has its dot at 5,
                        ' giving ".lrc" and then FileName "test". Splitting at the last dot makes
                        ' "a.b.c" give "a.b" and ".c", and ".cfg" gives an empty FileName with
                        ' suffix ".cfg".
                        FileSuffix = Right(FileName, Len(FileName) - intB + 1)     '返回文件后缀
                        FileName = Left(FileName, intB - 1)   '取歌名  
                        Exit Sub
                    End If
                Next
                ' Only the last separator is used; Exit For ends the scan even when the name has
                ' no dot.
                Exit For
            End If
        Next
    End Sub


    '自动替换汉字注音
    Public Sub Mod_Change_HZZY_Auto(ByVal str1 As String, ByVal str2 As String, ByVal lst1 As ListBox, ByVal idx As Integer, ByVal cbx1 As CheckBox, ByVal cbx2 As CheckBox, ByVal cbx3 As CheckBox, ByVal rb1 As RadioButton, ByVal rb2 As RadioButton, ByVal flag1 As String, ByVal flag2 As String)
        ' Builds the converted form of one line and writes it to lst1.Items(idx), the only list
        ' change. The source is str2 when cbx1 and cbx2 are both checked, otherwise str1. Spans
        ' opened by char1 and closed by char2 are copied unchanged. The rest goes through
        ' longest-prefix Base_HanZiZhuYin lookups: the dialog when cbx1 is off and several
        ' candidates exist, else AutoPhAlValue's result, or strZY(0) if that is empty. An abort
        ' returns before the write.
        Dim intA As Integer
        Dim intB As Integer
        Dim strTemp As String = "" '存储汉字字符串
        Dim strTemp1 As String = "" '存储汉字字符串
        Dim handStr As String = ""   '判断是否是英文
        Dim blflag As Boolean = False '用于罗马音时对英文单词的控制

        '判断无需反转语音的标记-----------------------------------------------
        Dim char1 As String = ""
        Dim char2 As String = ""
        ' Same marker split as in Mod_Change_Text: "[]" gives "[" and "]".
        Dim Two As String = Strings.Right(Strings.Left(flag2, 2), 1) '转完成音标成双的末尾位
        flag2 = Strings.Left(flag2, 1)
        If cbx3.Checked = True Then
            If rb1.Checked = True Then
                char1 = flag1
                char2 = ""
            End If
            If rb2.Checked = True Then
                char1 = flag2
                char2 = Two
            End If
        End If
        '-------------------------------------------------------------------
        If cbx1.Checked = True Then
            If cbx2.Checked = True Then
                handStr = str2
            Else
                handStr = str1
            End If
        Else
            handStr = str1
        End If


        For intA = 1 To handStr.Length
            If Mid(handStr, intA, 1) <> "々" Then
                strTemp = strTemp + Mid(handStr, intA, 1)
            Else
                strTemp = strTemp + Strings.Right(strTemp, 1)
            End If
        Next
        Do Until strTemp = ""
            ' Only the first remaining character is tested, and protection stays on across passes
            ' until char2 comes first; char2 itself then goes through lookup. With cbx3 off both
            ' markers are "", which a one-character Left never equals, so nothing is protected.
            Select Case Left(strTemp, 1)    '自动注音如果是以英文开头则直接退出注音标
                Case char1
                    blflag = True
                Case char2
                    blflag = False
            End Select
            ' Protected text moves across one character per pass.
            If blflag = True Then  '如果找到英文单词
                '标记该字符串无需反转直接加入  
                strTemp1 += Left(strTemp, 1)
                strTemp = Mid(strTemp, 2)
            Else
                For intB = strTemp.Length To 1 Step -1
                    Base_HanZiZhuYin(Left(strTemp, intB))        '逐字递减汉字转注音测试
                    If uHZflag = False Then               '其中有一个能够转换就退出
                        If cbx1.Checked = False And strZY.Length <> 1 Then                   '如果有重复项出现弹窗处理
                            frmDialog.txt1.Text = handStr       '显示原文
                            frmDialog.txt2.Text = Left(strTemp, intB)       '显示汉字
                            frmDialog.txt3.Text = strZY.GetValue(0).ToString        '第一个候选繁体
                            frmDialog.lstText.Items.Clear()
                            frmDialog.SelectTextX = handStr.Length - strTemp.Length  '定义需要选择的起点
                            frmDialog.SelectTextY = Left(strTemp, intB).Length      '定义需要选择的长度
                            frmDialog.txt1.Select(frmDialog.SelectTextX, frmDialog.SelectTextY)
                            For intC = 0 To strZY.Length - 1
                                frmDialog.lstText.Items.Add(strZY.GetValue(intC).ToString)      '显示全部繁体
                            Next
                            frmDialog.ShowDialog()
                            strTemp1 += strText                                       '显示直接修改后的值
                        Else
                            If cbx2.Checked = True Then
                                ' With cbx2, a matched prefix ending in ")" is copied as typed and
                                ' consumed, and Exit For skips the shared advance below.
                                If Strings.Right(Left(strTemp, intB), 1) = ")" Then  '如果遇到括号停止处理
                                    strTemp1 += Left(strTemp, intB) '当遇到    ("狼说：没关系。你可以回去，我们会去抓你。)  这是的处理
                                    strTemp = Mid(strTemp, intB + 1)
                                    Exit For
                                End If
                                ' AutoPhAlValue gets the matched prefix, up to four characters
                                ' after it, and the last two characters of the output so far:
                                ' "ABCDEFG" with prefix "AB" and output "xy" gives "AB", "CDEF"
                                ' and "xy". An empty answer falls back to the first candidate.
                                Dim autoValue As String = AutoPhAlValue(Left(strTemp, intB), Mid(strTemp, Left(strTemp, intB).Length + 1, 4), Strings.Right(strTemp1, 2))
                                If autoValue <> "" Then
                                    strTemp1 += autoValue
                                Else
                                    strTemp1 += strZY.GetValue(0).ToString  '显示第一个音标
                                End If
                            Else
                                Dim autoValue As String = AutoPhAlValue(Left(strTemp, intB), Mid(strTemp, Left(strTemp, intB).Length + 1, 4), Strings.Right(strTemp1, 2))
                                If autoValue <> "" Then
                                    strTemp1 += autoValue
                                Else
                                    strTemp1 += strZY.GetValue(0).ToString '显示第一个音标
                                End If
                            End If
                        End If
                        strTemp = Mid(strTemp, intB + 1)
                        ' The abort also clears onekeyFlag and returns before lst1 is written, so
                        ' the item keeps its old text.
                        If forceFlag = True Then
                            MessageBox.Show("用户中止！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            forceFlag = False
                            onekeyFlag = False '因为有可能置于表的上面点了跳过单行 则直接放弃所有自动注音 即关闭自动注音标记
                            Exit Sub
                        End If
                        Exit For
                    Else
                        '其它处理 即使找到了标点符号也会转
                        If Left(strTemp, intB).Length = 1 Then
                            strTemp1 += Left(strTemp, intB)                          '处于英文转假名时不转汉字为音标  
                            strTemp = Mid(strTemp, intB + 1)
                            Exit For
                        End If
                    End If
                Next
            End If
            Application.DoEvents()
        Loop
        lst1.Items(idx) = strTemp1
    End Sub

    '自动替换候选音标
    Public Sub AutoCandidate(ByVal lst As ListBox, ByVal txt1 As TextBox, ByVal txt2 As TextBox)
        ' Fills lst with candidate readings for txt1.Text and a default in txt2, trying the whole
        ' text, not prefixes. If Base_HanZiZhuYin resolves it, its candidates come first, then
        ' those of each differing Base_FanTiZi candidate. Otherwise the text is rebuilt from first
        ' per-character Base_FanTiZi candidates, any trailing bracket group is cut, and the
        ' readings of the resulting candidates are listed. A non-empty AutoPhAlValue answer, cut
        ' after its first ")", replaces the default. Exceptions are swallowed, leaving lst and
        ' txt2 as they stood.
        Try
            Dim intA As Integer
            Dim strTemp As String
            lst.Items.Clear()
            strTemp = ""
            '把txt1.text转换到自动注音
            For intA = 1 To txt1.Text.Length
                If Mid(txt1.Text, intA, 1) <> "々" Then
                    strTemp += Mid(txt1.Text, intA, 1) '不转义时则正常字符串
                Else
                    ' Each 々 repeats the previous character; a leading one adds nothing.
                    strTemp += Strings.Right(strTemp, 1) '转义时必须与上一个一致
                End If
            Next
            If strTemp <> "" Then
                Base_HanZiZhuYin(strTemp) '把当前选中行的第一个汉字转行小时的所有汉字
                If uHZflag = False Then
                    '自动注音候选提示
                    For intB = 0 To strZY.Length - 1
                        lst.Items.Add(strZY.GetValue(intB).ToString)
                        Application.DoEvents()
                    Next
                    '自动注音候选提示 简体
                    Dim auto As String
                    ' Taken before the lookups below, whose results the loops read back through
                    ' strZY, so the default comes from the whole text.
                    txt2.Text = strZY.GetValue(0).ToString '默认第一个为显示
                    Base_FanTiZi(strTemp) '繁体转简体   其中有繁体出现则列出简体字典中的候选音标
                    If uFTflag = False Then
                        For intB = 0 To strTG.Length - 1
                            ' A candidate equal to the text would only list the same readings
                            ' again, so it is skipped.
                            If strTG.GetValue(intB).ToString <> strTemp Then '如果转换成简体和之前一样则可以转换 不一样则没必要转了
                                Base_HanZiZhuYin(strTG.GetValue(intB).ToString)
                                If uHZflag = False Then
                                    For intC = 0 To strZY.Length - 1
                                        lst.Items.Add(strZY.GetValue(intC).ToString)
                                        Application.DoEvents()
                                    Next
                                End If
                            End If
                            Application.DoEvents()
                        Next
                    End If
                    '如果有英文音标加入自动检测
                    auto = AutoPhAlValue(strTemp, HandPhAl, HandFront)
                    '自动测试
                    If auto <> "" Then
                        ' Keeping text up to the first ")" keeps that bracket: "ab(c)de" gives
                        ' "ab(c)". An answer without ")" makes InStr 0, and txt2 becomes empty.
                        txt2.Text = Left(auto, InStr(auto, ")"))  '默认第一个为显示
                    End If
                    Exit Sub
                Else
                    '自动规范处理
                    Dim auto As String
                    ' The unchanged text stays the default unless a lookup below succeeds.
                    txt2.Text = strTemp '默认第一个为显示
                    Dim phalCode As String = ""
                    For intB = 1 To strTemp.Length
                        Base_FanTiZi(Mid(strTemp, intB, 1))
                        phalCode += strTG.GetValue(0).ToString
                        Application.DoEvents()
                    Next
                    ' A bracket group is cut only when "(" comes after the first character and the
                    ' first ")" is the last character: "ab(c)" becomes "ab", while "(c)" and
                    ' "ab(c)d" stay whole.
                    If InStr(phalCode, "(") > 1 And InStr(phalCode, ")") = phalCode.Length Then
                        phalCode = Left(phalCode, InStr(phalCode, "(") - 1)
                        Base_FanTiZi(phalCode)
                    Else
                        Base_FanTiZi(phalCode)
                    End If
                    For intB = 0 To strTG.Length - 1
                        Base_HanZiZhuYin(strTG.GetValue(intB).ToString)
                        If uHZflag = False Then
                            For intC = 0 To strZY.Length - 1
                                lst.Items.Add(strZY.GetValue(intC).ToString)
                                Application.DoEvents()
                            Next
                            ' lst only grows, so Items(0) stays the first reading ever added, and
                            ' later lookups leave txt2 on it.
                            txt2.Text = lst.Items(0).ToString
                        End If
                        Application.DoEvents()
                    Next
                    auto = AutoPhAlValue(phalCode, HandPhAl, HandFront)
                    If auto <> "" Then
                        txt2.Text = Left(auto, InStr(auto, ")"))  '默认第一个为显示
                    End If
                    Exit Sub
                End If
            Else
                txt2.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    '替换汉字注音
    Public Sub Mod_Change_HZZY(ByVal str As String, ByVal lstZY As ListBox, ByVal idx As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal strInput As String)
        ' Replaces the Y characters at 0-based offset X in str with strInput and stores the result
        ' in lstZY.Items(idx): "abcdef", X 2, Y 3 and "Z" give "ab" + "Z" + "f" = "abZf". The X =
        ' 0 branch gives the same result as the general one, since Left(str, 0) is empty. A span
        ' past the end only drops the tail, as Mid beyond the length returns "".
        If X = 0 Then
            lstZY.Items(idx) = strInput + Mid(str, Y + 1)
        Else
            lstZY.Items(idx) = Left(str, X) + strInput + Mid(str, X + Y + 1)
        End If

    End Sub

    ''' <summary>
    ''' Rewrites txt1.Text in place with longest-prefix Base_FanTiZi lookups, looking up each
    ''' prefix's joined first candidates again. More than one candidate always opens the dialog,
    ''' while a single one is used directly and an unmatched single character is copied. txt1
    ''' changes only when the result is non-empty. An abort clears forceFlag and onekeyFlag and
    ''' returns, leaving txt1 unchanged.
    ''' </summary>
    Public Sub Mod_HZZY_Revise(ByVal txt1 As TextBox)
        Dim intA As Integer
        Dim intB As Integer
        Dim strTemp1 As String = "" '存储汉字字符串
        Dim strTemp2 As String = "" '存储汉字字符串

        For intB = 1 To txt1.Text.Length
            If Mid(txt1.Text, intB, 1) <> "々" Then
                strTemp2 = strTemp2 + Mid(txt1.Text, intB, 1)
            Else
                strTemp2 = strTemp2 + Strings.Right(strTemp2, 1)
            End If
        Next
        Do Until strTemp2 = ""
            For intA = strTemp2.Length To 1 Step -1
                Dim strSimTra As String = ""
                ' intB is reused here after the expansion loop above has finished with it; the
                ' outer For intA is unaffected.
                For intB = 1 To Left(strTemp2, intA).Length
                    Base_FanTiZi(Mid(Left(strTemp2, intA), intB, 1))
                    strSimTra += strTG.GetValue(0).ToString
                    If intB = Left(strTemp2, intA).Length Then
                        Base_FanTiZi(strSimTra)
                    End If
                    Application.DoEvents()
                Next
                If uFTflag = False Then
                    If strTG.Length <> 1 Then
                        frmDialog.txt1.Text = txt1.Text.Trim    '显示原文
                        frmDialog.txt2.Text = Left(strTemp2, intA)       '显示简体
                        frmDialog.txt3.Text = strTG.GetValue(0).ToString        '第一个候选简体
                        frmDialog.lstText.Items.Clear()
                        ' txt1's length without its leading spaces, as the dialog shows it, minus
                        ' what is left gives the 0-based start. 々 expansion keeps the lengths equal.
                        frmDialog.SelectTextX = txt1.Text.TrimStart.Length - strTemp2.Length  '定义需要选择的起点
                        frmDialog.SelectTextY = Left(strTemp2, intA).Length      '定义需要选择的长度
                        frmDialog.txt1.Select(frmDialog.SelectTextX, frmDialog.SelectTextY)
                        For intB = 0 To strTG.Length - 1
                            frmDialog.lstText.Items.Add(strTG.GetValue(intB).ToString)      '显示全部繁体
                        Next
                        frmDialog.ShowDialog()
                        strTemp1 += strText                                       '显示直接修改后的值
                    Else
                        strTemp1 += strTG.GetValue(0).ToString                    '显示第一个汉字生成注音表
                    End If
                    If forceFlag = True Then
                        MessageBox.Show("用户中止！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        forceFlag = False
                        onekeyFlag = False '因为有可能置于表的上面点了跳过单行 则直接放弃所有自动注音 即关闭自动注音标记
                        Exit Sub                                                '弹出窗体体中止则结束查询
                    End If
                    strTemp2 = Mid(strTemp2, intA + 1)                            '该字之后的赋值到繁体检测
                    Exit For
                Else
                    '其它处理 即使找到了标点符号也会转
                    If Left(strTemp2, intA).Length = 1 Then
                        strTemp1 += Left(strTemp2, intA)
                        strTemp2 = Mid(strTemp2, intA + 1)                                 '处于英文转假名时不转汉字为音标  
                        Exit For
                    End If
                End If
            Next
            Application.DoEvents()
        Loop
        ' An empty txt1 gives an empty result, which leaves txt1 as it was.
        If strTemp1 <> "" Then '如果指定对象无值则不转换 只复制为空  
            txt1.Text = strTemp1
        End If
    End Sub

    '取出文件的加密值
    Public Function GetMd5Hash(ByVal pathname As String) As String
        ' Returns the MD5 digest of the file's bytes as 32 uppercase hex digits, or "" when
        ' opening or reading fails, after writing the error message to the console.
        ' FileShare.ReadWrite lets the file be read while another process still has it open for
        ' writing.
        Dim strHashData As String = ""
        Dim FileStream As System.IO.FileStream = Nothing
        Dim arrbytHashValue() As Byte
        Dim md5Hasher As New System.Security.Cryptography.MD5CryptoServiceProvider()
        '定义一个md5对象
        Try
            '以只读的方式打开文件
            FileStream = New System.IO.FileStream(pathname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            '对文件流进行哈希计算
            arrbytHashValue = md5Hasher.ComputeHash(FileStream)
            FileStream.Close()
            ' BitConverter.ToString gives uppercase pairs joined by "-", such as "0A-1B", so
            ' removing the dashes leaves two digits per byte, 32 for the 16-byte digest.
            strHashData = System.BitConverter.ToString(arrbytHashValue)
            strHashData = strHashData.Replace("-", "")
            '反馈输入流的哈希值
        Catch ex As System.Exception
            Console.WriteLine(ex.Message)
        End Try
        Return strHashData
    End Function


End Module
