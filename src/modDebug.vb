''' <summary>
''' Runs batch checks and extraction passes over line-based text libraries whose paths are listed in
''' a ListBox. Each result list is written as a text file in the application's startup folder, named
''' by the current date and time. Each pass loads a file line by line into a hidden ListBox through
''' Debug_Mod_Open and scans the items with substring tests and character lookups. It gathers hits
''' in another ListBox, deduplicated with FindStringExact, and hands that list to Debug_Mod_Save.
''' Several passes first load a reference file from BasePath and compare every input line against
''' it, while frm.pbr and frm.tslInfo show progress and DoEvents keeps the form responsive. The
''' lookups Base_GeneralWord, Base_WordFlag and Base_HanZiZhuYin report through shared state (strGW,
''' uGWflag, WordFlag, uHZflag), so each result must be read right after the call that sets it.
''' </summary>
Module modDebug

    ''' <summary>
    ''' Reports, per input file, every comma-separated token that occurs at least twice across that
    ''' same file's lines. For each token the counter adds one for every line containing it, and one
    ''' more if the token recurs later in that line. The count is not reset between lines, so the
    ''' token's own line already gives one. Example: with lines "ab,cd" and "cd,ef", "ab" stays at 1
    ''' and is skipped, while "cd" reaches 2 on the second line and is recorded. There is no Try
    ''' here, so a missing file thrown from Debug_Mod_Open goes to the caller.
    ''' </summary>
    Public Sub Debug_Mod_DataCheckSelf(ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim lstList As New ListBox
        Dim lstBase As New ListBox
        Dim intFn As Integer
        Dim intFm As Integer
        Dim strFn As String
        Dim strTemp() As String
        Dim strData As String

        For intI = 0 To lstPath.Items.Count - 1 Step 1

            ' Paths rejected by IsValidFileNameOrPath are skipped without any message.
            If IsValidFileNameOrPath(lstPath.Items(intI).ToString) = True Then
                frm.tslInfo.Text = "汉字/注音库数据自检→现在处理" & lstPath.Items(intI).ToString
                System.Windows.Forms.Application.DoEvents()

                intFm = 0

                ' The report name is built once per input file from the long date plus hour,
                ' minute and second, so its form follows the current culture and has one-second
                ' resolution.
                strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

                ' Debug_Mod_Open clears lstBase first, so it holds only this file's lines.
                Debug_Mod_Open(lstPath.Items(intI).ToString, lstBase, frm)

                For intJ = 0 To lstBase.Items.Count - 1 Step 1
                    strData = lstBase.Items(intJ).ToString
                    ' Adjacent or trailing commas give empty tokens; InStr with an empty search
                    ' string returns 1 for any non-empty line, so such a token reaches the count
                    ' of 2 on the first non-empty line scanned.
                    strTemp = strData.Split(",")
                    For intFn = 0 To strTemp.Length - 1 Step 1
                        ' Scans every line of the same file, including the token's own line, so a
                        ' token found once in its own line and nowhere else ends at 1.
                        For intK = 0 To lstBase.Items.Count - 1 Step 1
                            ' InStr is a substring test, so a token "a" is also counted inside
                            ' "ab" or "ba".
                            If InStr(lstBase.Items.Item(intK).ToString, strTemp(intFn)) Then
                                intFm = intFm + 1
                                ' Searches the rest of the line after the first hit to add a
                                ' second count; a line adds at most 2, however often the token
                                ' repeats in it.
                                If InStr(Mid(lstBase.Items.Item(intK).ToString, InStr(lstBase.Items.Item(intK).ToString, strTemp(intFn)) + strTemp(intFn).Length), strTemp(intFn)) Then
                                    intFm = intFm + 1
                                End If
                            End If

                            ' Once the total passes 1, the remaining lines need not be scanned, so
                            ' both branches leave the intK loop.
                            If intFm > 1 Then
                                ' FindStringExact ignores letter case, so tokens that differ only
                                ' in case are listed once.
                                If lstList.FindStringExact(strTemp(intFn)) <> ListBox.NoMatches Then
                                    Exit For
                                Else
                                    lstList.Items.Add(strTemp(intFn))
                                    Exit For
                                End If
                            End If

                            System.Windows.Forms.Application.DoEvents()
                        Next intK

                        ' Reset here because the count accumulates across all lines for a single
                        ' token.
                        intFm = 0
                    Next intFn
                    ' Progress is reported per source line: with 3 lines it reads Int(33.3) = 33,
                    ' then 66, then 100.
                    frm.pbr.Value = Int((intJ + 1) / lstBase.Items.Count * 100)
                    frm.tslInfo.Text = "汉字/注音库数据自检→现在处理" & lstPath.Items(intI).ToString & "(" & frm.pbr.Value & "%)"
                    System.Windows.Forms.Application.DoEvents()
                Next intJ

                ' No report file is created for an input file without duplicates.
                If lstList.Items.Count <> 0 Then
                    Call Debug_Mod_Save(Application.StartupPath & "\" & strFn & ".txt", lstList, frm)
                End If

                frm.pbr.Value = 0
                ' Cleared per input file so each report holds only that file's tokens.
                lstList.Items.Clear()
                System.Windows.Forms.Application.DoEvents()
            End If

        Next intI

        lstList.Dispose()
        lstBase.Dispose()
        frm.pbr.Value = 0
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Uses the same two-occurrence count as Debug_Mod_DataCheckSelf, but each token from an input
    ''' file is counted against the reference lines loaded once from BasePath into lstPool. It
    ''' therefore lists input tokens that occur at least twice in the reference. Any exception
    ''' inside, including a missing file thrown from Debug_Mod_Open, ends the whole run with one
    ''' error box. An invalid BasePath ends it without a message.
    ''' </summary>
    Public Sub Debug_Mod_SuperfluousCheck(ByVal BasePath As String, ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim lstList As ListBox
        Dim lstBase As ListBox
        Dim lstPool As ListBox
        Dim intFn As Integer
        Dim intFm As Integer
        Dim strFn As String
        Dim strTemp() As String
        Dim strData As String
        Try
            If IsValidFileNameOrPath(BasePath) = True Then
                lstList = New ListBox
                lstBase = New ListBox
                lstPool = New ListBox
                frm.tslInfo.Text = "汉字/注音库冗余检测→正在载入Base."
                System.Windows.Forms.Application.DoEvents()
                ' The reference is read once and reused for every input file in lstPath.
                Call Debug_Mod_Open(BasePath, lstPool, frm)

                For intI = 0 To lstPath.Items.Count - 1 Step 1

                    If IsValidFileNameOrPath(lstPath.Items(intI).ToString) = True Then
                        frm.tslInfo.Text = "汉字/注音库冗余检测→正在处理" & lstPath.Items(intI).ToString
                        System.Windows.Forms.Application.DoEvents()

                        intFm = 0

                        ' One report name per input file, to the second, built the same way as in
                        ' the self check.
                        strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

                        Debug_Mod_Open(lstPath.Items(intI).ToString, lstBase, frm)

                        For intK = 0 To lstBase.Items.Count - 1 Step 1
                            strData = lstBase.Items(intK).ToString
                            strTemp = strData.Split(",")
                            For intFn = 0 To strTemp.Length - 1 Step 1
                                ' A token absent from the reference stays at 0, and one found only
                                ' once in a single reference line stays at 1, so neither is
                                ' listed.
                                For intJ = 0 To lstPool.Items.Count - 1 Step 1
                                    If InStr(lstPool.Items.Item(intJ).ToString, strTemp(intFn)) Then
                                        intFm = intFm + 1

                                        ' As in the self check, a reference line adds at most 2 to
                                        ' the count, however often the token repeats in it.
                                        If InStr(Mid(lstPool.Items.Item(intJ).ToString, InStr(lstPool.Items.Item(intJ).ToString, strTemp(intFn)) + strTemp(intFn).Length), strTemp(intFn)) Then
                                            intFm = intFm + 1
                                        End If
                                    End If
                                    If intFm > 1 Then
                                        If lstList.FindStringExact(strTemp(intFn)) <> ListBox.NoMatches Then
                                            Exit For
                                        Else
                                            lstList.Items.Add(strTemp(intFn))
                                            Exit For
                                        End If
                                    End If
                                    System.Windows.Forms.Application.DoEvents()
                                Next intJ

                                intFm = 0
                            Next intFn
                            frm.pbr.Value = Int((intK + 1) / lstBase.Items.Count * 100)
                            frm.tslInfo.Text = "汉字/注音库冗余检测→正在处理" & lstPath.Items(intI).ToString & "(" & frm.pbr.Value & "%)"
                            System.Windows.Forms.Application.DoEvents()
                        Next intK

                        ' lstList is not cleared between input files here, so each saved report
                        ' also repeats tokens found in earlier files of the same run.
                        If lstList.Items.Count <> 0 Then
                            Call Debug_Mod_Save(Application.StartupPath & "\" & strFn & ".txt", lstList, frm)
                        End If

                        frm.pbr.Value = 0
                        System.Windows.Forms.Application.DoEvents()
                    End If

                Next intI

                lstList.Dispose()
                lstBase.Dispose()
                lstPool.Dispose()
                frm.pbr.Value = 0
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show("未发现库文件!", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Lists input lines longer than 3 characters that no reference line contains. A line is
    ''' checked only when at least one of its non-quote characters makes Base_GeneralWord leave
    ''' uGWflag False. The first such character triggers a scan of lstPool for a line containing the
    ''' whole input line. A hit, or a newly recorded line, ends the character loop, and the
    ''' FindStringExact check keeps each line from being recorded twice.
    ''' </summary>
    Public Sub Debug_Mod_GeneralWordAnalyse(ByVal BasePath As String, ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim lstList As ListBox
        Dim lstBase As ListBox
        Dim lstPool As ListBox
        Dim intFn As Integer
        Dim strFn As String
        Dim blnFlag As Boolean
        Try
            If IsValidFileNameOrPath(BasePath) = True Then
                lstList = New ListBox
                lstBase = New ListBox
                lstPool = New ListBox
                frm.tslInfo.Text = "分析注音库通用字/词→正在载入Base."
                System.Windows.Forms.Application.DoEvents()
                ' The reference goes into lstPool once and is searched for every input line of
                ' every file.
                Call Debug_Mod_Open(BasePath, lstPool, frm)

                For intI = 0 To lstPath.Items.Count - 1 Step 1

                    If IsValidFileNameOrPath(lstPath.Items(intI).ToString) = True Then
                        frm.tslInfo.Text = "分析注音库通用字/词→正在处理" & lstPath.Items(intI).ToString
                        System.Windows.Forms.Application.DoEvents()

                        strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

                        Debug_Mod_Open(lstPath.Items(intI).ToString, lstBase, frm)

                        For intJ = 0 To lstBase.Items.Count - 1 Step 1
                            blnFlag = False

                            ' Lines of 3 characters or fewer are never checked or recorded.
                            If Len(lstBase.Items(intJ).ToString) > 3 Then
                                For intK = 1 To lstBase.Items(intJ).ToString.Length Step 1
                                    ' Double-quote characters are skipped and never looked up.
                                    If Mid(lstBase.Items(intJ).ToString, intK, 1) <> """" Then
                                        Call Base_GeneralWord(Mid(lstBase.Items(intJ).ToString, intK, 1))

                                        ' uGWflag is shared state set by the call just above, so
                                        ' it must be read before any other Base_GeneralWord call.
                                        If uGWflag = False Then
                                            For intFn = 0 To lstPool.Items.Count - 1 Step 1
                                                ' Tests the whole input line as a substring of each
                                                ' reference line; e.g. input "ABCD" is satisfied by
                                                ' a reference line "xABCDx".
                                                If InStr(lstPool.Items(intFn).ToString, lstBase.Items(intJ).ToString) Then
                                                    blnFlag = True
                                                    Exit For
                                                Else
                                                    ' Reaching the last reference line without a hit
                                                    ' means no line contains it; with an empty lstPool
                                                    ' the loop body never runs and nothing is recorded.
                                                    If intFn = lstPool.Items.Count - 1 Then
                                                        If lstList.FindStringExact(lstBase.Items(intJ).ToString) = ListBox.NoMatches Then
                                                            lstList.Items.Add(lstBase.Items(intJ).ToString)
                                                            blnFlag = True
                                                            Exit For
                                                        End If
                                                    End If
                                                End If
                                            Next intFn

                                            ' Stops examining further characters of this line once
                                            ' it was found or recorded; otherwise the next
                                            ' qualifying character repeats the same scan.
                                            If blnFlag = True Then
                                                blnFlag = False
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next intK
                            End If
                            frm.pbr.Value = Int((intJ + 1) / lstBase.Items.Count * 100)
                            frm.tslInfo.Text = "分析注音库通用字/词→正在处理" & lstPath.Items(intI).ToString & "(" & frm.pbr.Value & "%)"
                            System.Windows.Forms.Application.DoEvents()
                        Next intJ

                        ' lstList keeps entries from earlier input files here too, so later
                        ' reports include them.
                        If lstList.Items.Count <> 0 Then
                            Call Debug_Mod_Save(Application.StartupPath & "\" & strFn & ".txt", lstList, frm)
                        End If

                        frm.pbr.Value = 0
                        System.Windows.Forms.Application.DoEvents()
                    End If

                Next intI

                lstList.Dispose()
                lstBase.Dispose()
                lstPool.Dispose()
                frm.pbr.Value = 0
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show("未发现库文件!", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds, for each input line, a text line shaped like a VB Case clause that lists spelling
    ''' variants of the line's comma-separated tokens. Variants replace one or two character
    ''' positions of a token with the candidates Base_GeneralWord puts into modDataCommon.strGW for
    ''' that character. A variant is kept only if it is not a substring of the original line and not
    ''' a substring of the variants already gathered in strFl.
    ''' </summary>
    Public Sub Debug_Mod_GeneralWordProduce(ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim intL As Integer
        Dim intM As Integer
        Dim lstList As New ListBox
        Dim lstBase As New ListBox
        Dim intFn As Integer
        Dim strFn As String
        Dim intFm As Integer
        Dim strFl As String = ""
        Dim strTk As String
        Dim strTm As String
        Dim strTf As String
        Dim strTemp() As String
        Dim strData As String

        For intI = 0 To lstPath.Items.Count - 1 Step 1

            If IsValidFileNameOrPath(lstPath.Items(intI).ToString) = True Then
                frm.tslInfo.Text = "生成汉字库通用字/词→正在处理" & lstPath.Items(intI).ToString
                System.Windows.Forms.Application.DoEvents()

                strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

                Debug_Mod_Open(lstPath.Items(intI).ToString, lstBase, frm)

                For intJ = 0 To lstBase.Items.Count - 1 Step 1

                    strData = lstBase.Items(intJ).ToString
                    strTemp = strData.Split(",")

                    ' strFl is not reset per token, so the variants of all tokens of one line go
                    ' into one list.
                    For intFn = 0 To strTemp.Length - 1 Step 1
                        strTk = strTemp(intFn)
                        intFm = 0

                        ' intFm is the zero-based position being replaced, running once over each
                        ' character of the token.
                        Do Until intFm = strTk.Length
                            Call Base_GeneralWord(Mid(strTk, intFm + 1, 1))
                            ' Kept apart, because the inner lookups below replace strGW.
                            Dim strGWOuter As Array = modDataCommon.strGW

                            ' Worked example: for token "AB", in a line without these strings and
                            ' with lookups giving A to {X} and B to {Y}, position 0 yields "XB"
                            ' and then "XY" from the inner pass. Position 1 yields "AY", and its
                            ' own "XY" is already present, so strFl ends as "XB,XY,AY".
                            For intK = 0 To strGWOuter.Length - 1 Step 1
                                ' With intFm at 0, Left would return an empty string, so both
                                ' branches build the same thing: prefix, candidate, then the token
                                ' from position intFm+2 onward.
                                If intFm = 0 Then
                                    strTm = strGWOuter(intK) & Mid(strTk, intFm + 2)
                                Else
                                    strTm = Left(strTk, intFm) & strGWOuter(intK) & Mid(strTk, intFm + 2)
                                End If

                                ' intL is one-based, so intL = intFm + 1 marks the position
                                ' replaced above; that position adds strTm itself as the
                                ' single-replacement variant instead of being replaced again.
                                For intL = 1 To strTm.Length Step 1
                                    If intL <> intFm + 1 Then
                                        ' Every other position gets its own candidates, giving
                                        ' variants with two positions replaced.
                                        Call Base_GeneralWord(Mid(strTm, intL, 1))

                                        For intM = 0 To modDataCommon.strGW.Length - 1 Step 1
                                            If intL = 0 Then
                                                strTf = modDataCommon.strGW.GetValue(intM).ToString & Mid(strTm, intL + 1)
                                            Else
                                                strTf = Left(strTm, intL - 1) & modDataCommon.strGW.GetValue(intM).ToString & Mid(strTm, intL + 1)
                                            End If

                                            ' InStr is a substring test, so a variant already in
                                            ' the line, or inside any earlier variant in strFl, is
                                            ' dropped; e.g. "XY" is skipped once "XYZ" is in
                                            ' strFl.
                                            If InStr(lstBase.Items(intJ).ToString, strTf) = 0 Then
                                                If InStr(strFl, strTf) = 0 Then
                                                    If strFl = "" Then
                                                        strFl = strTf
                                                    Else
                                                        strFl = strFl & "," & strTf
                                                    End If
                                                End If
                                            End If

                                            System.Windows.Forms.Application.DoEvents()
                                        Next intM
                                    Else
                                        ' The single-replacement variant passes the same two
                                        ' substring filters as the double ones.
                                        If InStr(lstBase.Items(intJ).ToString, strTm) = 0 Then
                                            If InStr(strFl, strTm) = 0 Then
                                                If strFl = "" Then
                                                    strFl = strTm
                                                Else
                                                    strFl = strFl & "," & strTm
                                                End If
                                            End If
                                        End If
                                    End If
                                Next intL
                            Next intK

                            intFm = intFm + 1
                        Loop

                        intFm = 0
                    Next intFn

                    If strFl <> "" Then
                        ' The output layout is Case, tab, variant list, tab, comma, tab, the
                        ' original line, then ": strTG= New String() {" with the original line
                        ' again between tabs, ending in a brace and an apostrophe.
                        lstList.Items.Add("Case " & vbTab & strFl & vbTab & "," & vbTab & lstBase.Items(intJ).ToString & vbTab & ": strTG= New String() {" & vbTab & lstBase.Items(intJ).ToString & vbTab & "}'")
                    Else
                        ' Without variants the Case line carries only the original line, with the
                        ' empty slots kept as tabs.
                        lstList.Items.Add("Case " & vbTab & vbTab & vbTab & lstBase.Items(intJ).ToString & vbTab & ": strTG= New String() {" & vbTab & lstBase.Items(intJ).ToString & vbTab & "}'")
                    End If

                    ' Reset per source line, so each output line holds only its own variants.
                    strFl = ""
                    strTm = ""


                    frm.pbr.Value = Int((intJ + 1) / lstBase.Items.Count * 100)
                    frm.tslInfo.Text = "生成汉字库通用字/词→正在处理" & lstPath.Items(intI).ToString & "(" & frm.pbr.Value & "%)"
                    System.Windows.Forms.Application.DoEvents()
                Next intJ

                If lstList.Items.Count <> 0 Then
                    Call Debug_Mod_Save(Application.StartupPath & "\" & strFn & ".txt", lstList, frm)
                End If

                frm.pbr.Value = 0
                System.Windows.Forms.Application.DoEvents()
            End If

        Next intI

        lstList.Dispose()
        lstBase.Dispose()
        frm.pbr.Value = 0
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Extracts from every input line each fragment made of a run of WordFlag characters followed
    ''' by a parenthesised run of non-WordFlag characters, keeping those for which Base_HanZiZhuYin
    ''' sets uHZflag True. All files feed one list, saved once at the end under a name computed
    ''' before the first file. Example, with W a character that sets WordFlag and p one that does
    ''' not (nor does "("): in "pWW(pp)q", p resets strTmp, WW and "(" accumulate, pp is appended
    ''' inside, and at ")" the string "WW(pp)" is looked up.
    ''' </summary>
    Public Sub Debug_Mod_Phonetic(ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim lstList As New ListBox
        Dim lstBase As New ListBox
        Dim strFn As String
        Dim strTmp As String
        Dim blnFlag As Boolean

        frm.tslInfo.Text = "扩充注音数据库-注音→正在载入Base."
        System.Windows.Forms.Application.DoEvents()

        strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

        For intI = 0 To lstPath.Items.Count - 1 Step 1

            If IsValidFileNameOrPath(lstPath.Items(intI).ToString) = True Then

                frm.tslInfo.Text = "扩充注音数据库-注音→正在处理" & lstPath.Items(intI).ToString
                System.Windows.Forms.Application.DoEvents()

                Debug_Mod_Open(lstPath.Items(intI).ToString, lstBase, frm)

                For intJ = 0 To lstBase.Items.Count - 1 Step 1
                    ' strTmp and blnFlag restart per line, so a fragment cannot span two lines.
                    strTmp = ""
                    blnFlag = False

                    If lstBase.Items(intJ).ToString.Length <> 0 Then

                        For intK = 1 To lstBase.Items(intJ).ToString.Length Step 1
                            ' Base_WordFlag sets the shared WordFlag, which both blocks below read
                            ' for this same character.
                            Base_WordFlag(Mid(lstBase.Items(intJ).ToString, intK, 1))
                            ' WordFlag characters, the parentheses and 々 extend the fragment; "("
                            ' also switches to the inside-parentheses state.
                            If WordFlag = True Or Mid(lstBase.Items(intJ).ToString, intK, 1) = "(" Or Mid(lstBase.Items(intJ).ToString, intK, 1) = ")" Or Mid(lstBase.Items(intJ).ToString, intK, 1) = "々" Then
                                strTmp = strTmp & Mid(lstBase.Items(intJ).ToString, intK, 1)
                                If Mid(lstBase.Items(intJ).ToString, intK, 1) = "(" Then
                                    blnFlag = True
                                End If
                            Else
                                ' Outside parentheses any other character discards the run
                                ' gathered so far.
                                If blnFlag = False Then
                                    strTmp = ""
                                    blnFlag = False
                                End If
                            End If

                            If blnFlag = True Then
                                ' Inside parentheses only characters that are not WordFlag, not
                                ' parentheses and not 々 are added here; the first block already
                                ' appended the others.
                                If WordFlag = False And Mid(lstBase.Items(intJ).ToString, intK, 1) <> "(" And Mid(lstBase.Items(intJ).ToString, intK, 1) <> ")" And Mid(lstBase.Items(intJ).ToString, intK, 1) <> "々" Then
                                    strTmp = strTmp & Mid(lstBase.Items(intJ).ToString, intK, 1)
                                ElseIf Mid(lstBase.Items(intJ).ToString, intK, 1) = ")" Then
                                    Base_HanZiZhuYin(strTmp)
                                    ' uHZflag is set by the Base_HanZiZhuYin call just above.
                                    If uHZflag = True Then
                                        If lstList.FindStringExact(strTmp) = ListBox.NoMatches Then
                                            lstList.Items.Add(strTmp)
                                        End If
                                    End If

                                    strTmp = ""
                                    blnFlag = False
                                ElseIf WordFlag = True Then
                                    strTmp = ""
                                    blnFlag = False
                                End If
                            End If
                        Next intK

                    End If
                    frm.pbr.Value = Int((intJ + 1) / lstBase.Items.Count * 100)
                    frm.tslInfo.Text = "扩充注音数据库-注音→正在处理" & lstPath.Items(intI).ToString & "(" & frm.pbr.Value & "%)"

                Next intJ 'end for J
            End If

            frm.pbr.Value = 0
            System.Windows.Forms.Application.DoEvents()

        Next intI 'End For I

        ' Saved once for the whole run, unlike the per-file reports of the checks above.
        If lstList.Items.Count <> 0 Then

            Call Debug_Mod_Save(Application.StartupPath & "\" & strFn & ".txt", lstList, frm)

        End If

        lstList.Dispose()
        lstBase.Dispose()
        frm.pbr.Value = 0
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Collects runs of consecutive WordFlag characters from the input lines that do not appear,
    ''' wrapped in double quotes, in any line of the reference file at BasePath. The results are
    ''' saved as one list for the whole run. Here the reference goes into lstList and the results
    ''' into lstPool. Example: the run AB is recorded unless some reference line contains the text
    ''' AB with a double quote on each side.
    ''' </summary>
    Public Sub Debug_Mod_Alphabet(ByVal BasePath As String, ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim lstList As ListBox
        Dim lstBase As ListBox
        Dim lstPool As ListBox
        Dim strFn As String
        Dim strData As String
        Dim strTmp As String
        Dim intFm As Integer
        Try
            If IsValidFileNameOrPath(BasePath) = True Then
                lstList = New ListBox
                lstBase = New ListBox
                lstPool = New ListBox
                frm.tslInfo.Text = "扩充注音数据库-词组→正在载入Base."
                System.Windows.Forms.Application.DoEvents()
                ' The reference lines land in lstList, not lstPool as in the checks above.
                Call Debug_Mod_Open(BasePath, lstList, frm)

                strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

                For intI = 0 To lstPath.Items.Count - 1 Step 1

                    If IsValidFileNameOrPath(lstPath.Items(intI).ToString) = True Then

                        frm.tslInfo.Text = "扩充注音数据库-词组→正在处理" & lstPath.Items(intI).ToString
                        System.Windows.Forms.Application.DoEvents()

                        Call Debug_Mod_Open(lstPath.Items(intI).ToString, lstBase, frm)


                        For intJ = 0 To lstBase.Items.Count - 1 Step 1
                            ' The Object item is converted to String implicitly.
                            strData = lstBase.Items(intJ)
                            strTmp = ""
                            For intK = 1 To strData.Length Step 1
                                Call modBase.Base_WordFlag(Mid(strData, intK, 1))
                                ' On the last character, a WordFlag character is appended here and
                                ' WordFlag cleared, so the Else branch below flushes the run in
                                ' this same pass; without this a run reaching the line end would
                                ' be dropped when strTmp resets for the next line.
                                If intK = strData.Length Then
                                    If WordFlag = True Then
                                        strTmp = strTmp & Mid(strData, intK, 1)
                                        WordFlag = False
                                    End If
                                End If
                                If WordFlag = True Then
                                    strTmp = strTmp & Mid(strData, intK, 1)
                                Else
                                    ' A non-WordFlag character ends the run; an empty run, from
                                    ' two non-WordFlag characters in a row, is skipped.
                                    If strTmp <> "" Then
                                        For intFm = 0 To lstList.Items.Count - 1 Step 1
                                            ' Matches only with a double quote on each side, so AB
                                            ' is not satisfied by a reference line holding ABC in
                                            ' quotes.
                                            If InStr(lstList.Items(intFm).ToString, """" & strTmp & """") Then
                                                Exit For
                                            Else
                                                ' Recorded only after the last reference line was
                                                ' checked without a hit; with an empty reference
                                                ' nothing is recorded.
                                                If intFm = lstList.Items.Count - 1 Then
                                                    If lstPool.FindStringExact(strTmp) = ListBox.NoMatches Then
                                                        lstPool.Items.Add(strTmp)
                                                    End If
                                                End If
                                            End If
                                            System.Windows.Forms.Application.DoEvents()
                                        Next intFm
                                        ' Progress is refreshed only when a run is checked, so
                                        ' lines without runs do not move the bar.
                                        frm.pbr.Value = Int((intJ + 1) / lstBase.Items.Count * 100)
                                        frm.tslInfo.Text = "扩充注音数据库-词组→正在处理" & lstPath.Items(intI).ToString & "(" & frm.pbr.Value & "%)"
                                    End If
                                    strTmp = ""
                                End If
                            Next intK
                        Next intJ
                    End If

                    frm.pbr.Value = 0
                    System.Windows.Forms.Application.DoEvents()

                Next intI

                If lstPool.Items.Count <> 0 Then
                    Call Debug_Mod_Save(Application.StartupPath & "\" & strFn & ".txt", lstPool, frm)
                End If

                lstList.Dispose()
                lstBase.Dispose()
                lstPool.Dispose()
                frm.pbr.Value = 0
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show("未发现库文件!", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same run detection as Debug_Mod_Alphabet, but each character of a run is checked on
    ''' its own. A character is looked for in the reference as that single character between double
    ''' quotes, and missing characters are saved one per line. Example: for the run AB, where the
    ''' reference holds A in quotes but not B, only B is recorded.
    ''' </summary>
    Public Sub Debug_Mod_Word(ByVal BasePath As String, ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim lstList As ListBox
        Dim lstBase As ListBox
        Dim lstPool As ListBox
        Dim intFn As Integer
        Dim strFn As String
        Dim strData As String
        Dim strTmp As String
        Dim intFm As Integer
        Try
            If IsValidFileNameOrPath(BasePath) = True Then
                lstList = New ListBox
                lstBase = New ListBox
                lstPool = New ListBox
                frm.tslInfo.Text = "扩充注音数据库-汉字→正在载入Base."
                System.Windows.Forms.Application.DoEvents()
                Call Debug_Mod_Open(BasePath, lstList, frm)

                strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

                For intI = 0 To lstPath.Items.Count - 1 Step 1

                    If IsValidFileNameOrPath(lstPath.Items(intI).ToString) = True Then

                        frm.tslInfo.Text = "扩充注音数据库-汉字→正在处理" & lstPath.Items(intI).ToString
                        System.Windows.Forms.Application.DoEvents()

                        Call Debug_Mod_Open(lstPath.Items(intI).ToString, lstBase, frm)


                        For intJ = 0 To lstBase.Items.Count - 1 Step 1
                            strData = lstBase.Items(intJ)
                            strTmp = ""
                            For intK = 1 To strData.Length Step 1
                                Call modBase.Base_WordFlag(Mid(strData, intK, 1))
                                If intK = strData.Length Then
                                    If WordFlag = True Then
                                        strTmp = strTmp & Mid(strData, intK, 1)
                                        WordFlag = False
                                    End If
                                End If
                                If WordFlag = True Then
                                    strTmp = strTmp & Mid(strData, intK, 1)
                                Else
                                    If strTmp <> "" Then
                                        ' Each character of the run is checked separately, so one
                                        ' run can add several entries.
                                        For intFm = 1 To strTmp.Length Step 1
                                            For intFn = 0 To lstList.Items.Count - 1 Step 1
                                                ' Same quote-wrapped substring test as in
                                                ' Debug_Mod_Alphabet, applied to one character.
                                                If InStr(lstList.Items(intFn).ToString, """" & Mid(strTmp, intFm, 1) & """") Then
                                                    Exit For
                                                Else
                                                    If intFn = lstList.Items.Count - 1 Then
                                                        If lstPool.FindStringExact(Mid(strTmp, intFm, 1)) = ListBox.NoMatches Then
                                                            lstPool.Items.Add(Mid(strTmp, intFm, 1))
                                                        End If
                                                    End If
                                                End If
                                                ' Progress and status refresh for each reference
                                                ' line compared, still measured by the current input
                                                ' line.
                                                frm.pbr.Value = Int((intJ + 1) / lstBase.Items.Count * 100)
                                                frm.tslInfo.Text = "扩充注音数据库-汉字→正在处理" & lstPath.Items(intI).ToString & "(" & frm.pbr.Value & "%)"
                                                System.Windows.Forms.Application.DoEvents()
                                            Next intFn
                                        Next intFm
                                    End If
                                    strTmp = ""
                                End If
                            Next intK
                        Next intJ
                    End If

                    frm.pbr.Value = 0
                    System.Windows.Forms.Application.DoEvents()

                Next intI

                If lstPool.Items.Count <> 0 Then
                    Call Debug_Mod_Save(Application.StartupPath & "\" & strFn & ".txt", lstPool, frm)
                End If

                lstList.Dispose()
                lstBase.Dispose()
                lstPool.Dispose()
                frm.pbr.Value = 0
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show("未发现库文件!", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' For each keyword line in the BasePath file, gathers every distinct line from all input files
    ''' that contains that keyword. The lines are saved to a file named with the keyword in square
    ''' brackets before the timestamp. Input files are re-read once per keyword, so the work grows
    ''' with the number of keywords times the total number of input lines.
    ''' </summary>
    Public Sub Debug_Mod_OutputSearch(ByVal BasePath As String, ByVal lstPath As ListBox, ByVal frm As frmMain)
        Dim intI As Integer
        Dim intJ As Integer
        Dim intK As Integer
        Dim lstList As ListBox
        Dim lstBase As ListBox
        Dim lstPool As ListBox
        Dim strFn As String
        Try
            If IsValidFileNameOrPath(BasePath) = True Then
                lstList = New ListBox
                lstBase = New ListBox
                lstPool = New ListBox
                frm.tslInfo.Text = "导出匹配数据文本→正在载入Base."
                System.Windows.Forms.Application.DoEvents()
                Call Debug_Mod_Open(BasePath, lstList, frm)

                strFn = System.DateTime.Now.ToLongDateString() & System.DateTime.Now.Hour & "时" & System.DateTime.Now.Minute & "分" & System.DateTime.Now.Second & "秒"

                ' Outer loop over keywords; lstPool is cleared after each, so every report holds
                ' only one keyword's hits.
                For intI = 0 To lstList.Items.Count - 1 Step 1
                    For intJ = 0 To lstPath.Items.Count - 1 Step 1
                        ' The status text shows the one-based keyword round together with the
                        ' current file.
                        frm.tslInfo.Text = "导出匹配数据文本→正在处理{第" & intI + 1 & "次}" & lstPath.Items(intJ).ToString
                        System.Windows.Forms.Application.DoEvents()
                        If IsValidFileNameOrPath(lstPath.Items(intJ).ToString) = True Then

                            Call Debug_Mod_Open(lstPath.Items(intJ).ToString, lstBase, frm)

                            For intK = 0 To lstBase.Items.Count - 1 Step 1
                                ' Substring match: keyword "ab" also selects lines containing
                                ' "cab", and an empty keyword line matches every non-empty line.
                                If InStr(lstBase.Items(intK).ToString, lstList.Items(intI).ToString) <> 0 Then

                                    ' The empty-list branch and FindStringExact both add the line
                                    ' when it is new; FindStringExact ignores case, so lines
                                    ' differing only in case are kept once.
                                    If lstPool.Items.Count = 0 Then
                                        lstPool.Items.Add(lstBase.Items(intK).ToString)
                                    Else
                                        If lstPool.FindStringExact(lstBase.Items(intK).ToString) = ListBox.NoMatches Then
                                            lstPool.Items.Add(lstBase.Items(intK).ToString)
                                        End If
                                    End If
                                End If

                                System.Windows.Forms.Application.DoEvents()

                                frm.pbr.Value = Int((intK + 1) / lstBase.Items.Count * 100)
                                frm.tslInfo.Text = "导出匹配数据文本→正在处理{第" & intI + 1 & "次}" & lstPath.Items(intJ).ToString & "(" & frm.pbr.Value & "%)"
                            Next intK

                            lstBase.Items.Clear()

                        End If
                    Next intJ

                    If lstPool.Items.Count <> 0 Then
                        ' The keyword becomes part of the file name, so a character not allowed in
                        ' file names makes FileOpen throw, which ends the run in the Catch below.
                        Call Debug_Mod_Save(Application.StartupPath & "\[" & lstList.Items(intI).ToString & "]" & strFn & ".txt", lstPool, frm)
                    End If

                    lstPool.Items.Clear()
                Next intI

                lstList.Dispose()
                lstBase.Dispose()
                lstPool.Dispose()
                frm.pbr.Value = 0
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show("未发现库文件!", "下らない♫", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces List's items with the lines of the text file at Path, driving frm.pbr from the read
    ''' position. The length used for the percentage has a floor of 301 bytes, so a short file shows
    ''' a partial value until the final 100; e.g. a 200-byte file peaks at Int(201/301*100) = 66.
    ''' FileLen and FileOpen run before the Try, so a missing file throws to the caller. Errors
    ''' while reading are shown in a message box, and List keeps the lines read so far.
    ''' </summary>
    Public Sub Debug_Mod_Open(ByVal Path As String, ByVal List As ListBox, ByVal frm As frmMain)
        List.Items.Clear()
        Dim intFnLen As Long
        Dim strLnIp As String
        intFnLen = FileLen(Path)
        If intFnLen <= 300 Then
            intFnLen = 301
        End If
        frm.pbr.Maximum = 100
        ' Fixed file number 21; it must be closed before the next call, and both exit paths close
        ' it.
        FileOpen(21, Path, OpenMode.Input)
        frm.pbr.Value = 0
        Try
            ' BeginUpdate suspends redrawing of List while lines are added; both exit paths call
            ' EndUpdate.
            List.BeginUpdate()
            Do Until EOF(21)
                strLnIp = LineInput(21)
                ' Seek gives the one-based position of the next byte to read; the check keeps the
                ' value at or below 100, e.g. 251 of 1000 bytes gives 25.
                If Seek(21) <= intFnLen Then
                    frm.pbr.Value = Int(Seek(21) / intFnLen * 100)
                End If
                List.Items.Add(strLnIp)
                System.Windows.Forms.Application.DoEvents()
            Loop
            ' Shown full briefly, then reset to 0 for the caller.
            frm.pbr.Value = 100
            FileClose(21)
            frm.pbr.Value = 0
            List.EndUpdate()
        Catch ex As Exception
            FileClose(21)
            MessageBox.Show("无法打开文件！" & vbCrLf & ex.Message, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            frm.pbr.Value = 0
            List.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Writes each item of List as one line to Path, creating the file or replacing an existing one
    ''' (OpenMode.Output), with the bar tracking items written. Callers in this module call it only
    ''' with a non-empty list. There is no Try here, so a write error goes to the caller.
    ''' </summary>
    Public Sub Debug_Mod_Save(ByVal Path As String, ByVal List As ListBox, ByVal frm As frmMain)
        Dim intP As Integer
        FileOpen(22, Path, OpenMode.Output)
        For intP = 0 To List.Items.Count - 1 Step 1
            PrintLine(22, List.Items(intP).ToString)
            ' Example: 4 items give 25, 50, 75, then 100.
            frm.pbr.Value = Int((intP + 1) / List.Items.Count * 100)
            System.Windows.Forms.Application.DoEvents()
        Next intP
        frm.pbr.Value = 0
        FileClose(22)
    End Sub

End Module
