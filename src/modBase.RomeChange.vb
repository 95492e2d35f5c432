' Converts one kana character into a romanized token for the cases that need context: small kana,
' ヵ, ヶ, は and う. Base_Rome_Change takes the character in lrc and the vowel token carried from the
' previous character in Rev. It writes its answer into two module-level values shared with the
' rest of modBase: strJapen, the text to emit, and strRev, the vowel token to pass as Rev for the
' next character. The は and う branches also read module state that callers must fill first:
' LastKanaKind and KanaKind, the neighbouring characters strWordLastThree through
' strWordNextThree, the romanizations strKanaLastOne and strKanaLastTwo, and the BracketsB and
' BracketsF flags. A character not matched by any case leaves strJapen and strRev as they were.
Partial Module modBase

    '**************************************************************************************************
    '-メソッド機能-------------------------------------------------------------------------------------
    ' ■機能             : 特殊文字判断処理                                                           
    '--------------------------------------------------------------------------------------------------
    ' ■戻り値           : 無し                                                                       
    '-引数--------------------------------------------------------------------------------------------
    ' lrc               lrcファイル(str)                                                             
    '-備考(任意)--------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------------------
    ' ■機能説明         - 必要なし                                                                   
    '**************************************************************************************************
    Public Sub Base_Rome_Change(ByVal lrc As String, ByVal Rev As String)

        ' strLast holds the seven-character window handed to Base_Rome_KanaOfHa, and strNext holds
        ' the three-character window checked in the う branch.
        Dim strLast As String, strNext As String
        Select Case lrc

            ' Small vowels with no context rule map straight to their own vowel token, which also
            ' becomes the carried vowel.
            Case "ぁ", "ァ"
                strJapen = "{a}"
                strRev = "{a}"

            ' Small ヵ ignores Rev: it always emits {ka} and carries {a}.
            Case "ヵ"
                strJapen = "{ka}"
                strRev = "{a}"

            ' When Rev holds a bare vowel token or {n}, the small kana copies it, so after {i} the
            ' output is {i}, not {ya}. {ts} gives empty output and keeps {ts} as the carried
            ' token, so the next character still sees it. Only an unlisted Rev yields the full
            ' {ya}, carrying {a}.
            Case "ゃ", "ャ"
                Select Case Rev
                    Case "{a}"
                        strJapen = "{a}"
                        strRev = "{a}"
                    Case "{i}"
                        strJapen = "{i}"
                        strRev = "{i}"
                    Case "{u}"
                        strJapen = "{u}"
                        strRev = "{u}"
                    Case "{e}"
                        strJapen = "{e}"
                        strRev = "{e}"
                    Case "{o}"
                        strJapen = "{o}"
                        strRev = "{o}"
                    Case "{n}"
                        strJapen = "{n}"
                        strRev = "{n}"
                    Case "{ts}"
                        strJapen = ""
                        strRev = "{ts}"
                    Case Else
                        strJapen = "{ya}"
                        strRev = "{a}"
                End Select

            ' This follows the same table as small ya: listed Rev tokens are echoed, and {ts} is
            ' dropped while {ts} is kept. Anything else gives {wa}, carrying {a}.
            Case "ゎ", "ヮ"
                Select Case Rev
                    Case "{a}"
                        strJapen = "{a}"
                        strRev = "{a}"
                    Case "{i}"
                        strJapen = "{i}"
                        strRev = "{i}"
                    Case "{u}"
                        strJapen = "{u}"
                        strRev = "{u}"
                    Case "{e}"
                        strJapen = "{e}"
                        strRev = "{e}"
                    Case "{o}"
                        strJapen = "{o}"
                        strRev = "{o}"
                    Case "{n}"
                        strJapen = "{n}"
                        strRev = "{n}"
                    Case "{ts}"
                        strJapen = ""
                        strRev = "{ts}"
                    Case Else
                        strJapen = "{wa}"
                        strRev = "{a}"
                End Select

            ' Small i, u, e and o ignore Rev entirely.
            Case "ぃ", "ィ"
                strJapen = "{i}"
                strRev = "{i}"

            Case "ぅ", "ゥ"
                strJapen = "{u}"
                strRev = "{u}"

            ' Small tsu uses the same Rev table. Only an unlisted Rev produces {tsu}, which
            ' carries {u}.
            Case "っ", "ッ"
                Select Case Rev
                    Case "{a}"
                        strJapen = "{a}"
                        strRev = "{a}"
                    Case "{i}"
                        strJapen = "{i}"
                        strRev = "{i}"
                    Case "{u}"
                        strJapen = "{u}"
                        strRev = "{u}"
                    Case "{e}"
                        strJapen = "{e}"
                        strRev = "{e}"
                    Case "{o}"
                        strJapen = "{o}"
                        strRev = "{o}"
                    Case "{n}"
                        strJapen = "{n}"
                        strRev = "{n}"
                    Case "{ts}"
                        strJapen = ""
                        strRev = "{ts}"
                    Case Else
                        strJapen = "{tsu}"
                        strRev = "{u}"
                End Select

            Case "ゅ", "ュ"
                Select Case Rev
                    Case "{a}"
                        strJapen = "{a}"
                        strRev = "{a}"
                    Case "{i}"
                        strJapen = "{i}"
                        strRev = "{i}"
                    Case "{u}"
                        strJapen = "{u}"
                        strRev = "{u}"
                    Case "{e}"
                        strJapen = "{e}"
                        strRev = "{e}"
                    Case "{o}"
                        strJapen = "{o}"
                        strRev = "{o}"
                    Case "{n}"
                        strJapen = "{n}"
                        strRev = "{n}"
                    Case "{ts}"
                        strJapen = ""
                        strRev = "{ts}"
                    Case Else
                        strJapen = "{yu}"
                        strRev = "{u}"
                End Select

            Case "ぇ", "ェ"
                strJapen = "{e}"
                strRev = "{e}"

            ' Unlike the other small kana, ヶ is not echoed. If Rev is any listed token, including
            ' {n} and {ts}, it becomes {ke} carrying {e}; otherwise it becomes {ka} carrying {a}.
            ' For example, Rev {a} gives {ke}, while an empty Rev gives {ka}.
            Case "ヶ"
                Select Case Rev
                    Case "{a}", "{i}", "{u}", "{e}", "{o}", "{n}", "{ts}"
                        strJapen = "{ke}"
                        strRev = "{e}"
                    Case Else
                        strJapen = "{ka}"
                        strRev = "{a}"
                End Select

            Case "ぉ", "ォ"
                strJapen = "{o}"
                strRev = "{o}"

            ' Small yo differs from small ya and yu in one row: after {n} it emits {yo} and
            ' carries {o} instead of echoing {n}.
            Case "ょ", "ョ"
                Select Case Rev
                    Case "{a}"
                        strJapen = "{a}"
                        strRev = "{a}"
                    Case "{i}"
                        strJapen = "{i}"
                        strRev = "{i}"
                    Case "{u}"
                        strJapen = "{u}"
                        strRev = "{u}"
                    Case "{e}"
                        strJapen = "{e}"
                        strRev = "{e}"
                    Case "{o}"
                        strJapen = "{o}"
                        strRev = "{o}"
                    Case "{n}"
                        strJapen = "{yo}"
                        strRev = "{o}"
                    Case "{ts}"
                        strJapen = ""
                        strRev = "{ts}"
                    Case Else
                        strJapen = "{yo}"
                        strRev = "{o}"
                End Select

            Case "は", "ハ"
                ' And binds tighter than Or here, so the test reads: same kind as the previous
                ' character, or 片仮名 followed by 平仮名. Or and And do not short-circuit, so every
                ' comparison is evaluated.
                If LastKanaKind = KanaKind Or LastKanaKind = "片仮名" And KanaKind = "平仮名" Then
                    ' The window is the three preceding characters, this character and the three
                    ' following ones, joined with |. Empty neighbours leave empty slots between
                    ' the bars.
                    strLast = strWordLastThree & "|" & _
                              strWordLastTwo & "|" & _
                              strWordLastOne & "|" & _
                              lrc & "|" & _
                              strWordNextOne & "|" & _
                              strWordNextTwo & "|" & _
                              strWordNextThree
                    ' Nothing in this method sets strJapen or strRev on this path; the window, its
                    ' parts and Rev are all passed along.
                    Base_Rome_KanaOfHa(strLast, strWordLastThree, strWordLastTwo, strWordLastOne, strWordNextOne, strWordNextTwo, strWordNextThree, Rev)
                Else
                    ' Across any other kana-kind change, は emits ha, written without braces, and
                    ' carries {a}.
                    strJapen = "ha"
                    strRev = "{a}"
                End If

            Case "う", "ウ"
                ' Only when Rev is {o} can う come out as {o}; every other path emits u carrying
                ' {u}.
                If LastKanaKind = KanaKind Or LastKanaKind = "片仮名" And KanaKind = "平仮名" Then
                    Select Case Rev
                        Case "{o}"
                            ' With two preceding romanizations known, the decision keys on the
                            ' nearer one first. With only one known, the Else branch uses a
                            ' simpler o-row list.
                            If strKanaLastTwo <> "" Then
                                Select Case strKanaLastOne
                                    Case "no"
                                        Select Case strKanaLastTwo
                                            ' If the romanization two back is in this o-row list,
                                            ' for example こ then の, BracketsB False with BracketsF
                                            ' True gives {o`}`, and any other flag pair gives u.
                                            Case "o", "{o}", "ko", "so", "to", "no", "ho", "mo", "yo", "{yo}", "ro", _
                                                 "wo", "go", "zo", "do", "bo", "po", "kyo", "sho", "cho", "nyo", _
                                                 "hyo", "myo", "ryo", "gyo", "jo", "dyo", "byo", "pyo"
                                                If BracketsB = False And BracketsF = True Then
                                                    strJapen = "{o}"
                                                    strRev = "{o}"
                                                Else
                                                    strJapen = "u"
                                                    strRev = "{u}"
                                                End If
                                            Case Else
                                                ' The same flag pair gives {o} here as well. For
                                                ' other flags, の, う, た in a row (hiragana or
                                                ' katakana, as in のうた) give u, and everything else
                                                ' gives {o}.
                                                If BracketsB = False And BracketsF = True Then
                                                    strJapen = "{o}"
                                                    strRev = "{o}"
                                                Else
                                                    strNext = strWordLastOne & "|" & lrc & "|" & strWordNextOne
                                                    Select Case strNext
                                                        Case "の|う|た", "ノ|ウ|タ"
                                                            strJapen = "u"
                                                            strRev = "{u}"
                                                        Case Else
                                                            strJapen = "{o}"
                                                            strRev = "{o}"
                                                    End Select
                                                End If
                                        End Select
                                    ' After mo, u is kept only when the romanization two back is
                                    ' exactly o, as in お then も; anything else gives {o}.
                                    Case "mo"
                                        Select Case strKanaLastTwo
                                            Case "o"
                                                strJapen = "u"
                                                strRev = "{u}"
                                            Case Else
                                                strJapen = "{o}"
                                                strRev = "{o}"
                                        End Select
                                    ' These o-row predecessors, plus an empty one, give {o}. The
                                    ' exception is BracketsB True with BracketsF False when the
                                    ' two preceding characters are ま then よ, which gives u. no and
                                    ' mo never reach this list because their cases come first.
                                    Case "o", "{o}", "ko", "so", "to", "ho", "yo", "{yo}", "ro", "wo", "go", _
                                         "zo", "do", "bo", "po", "kyo", "sho", "cho", "nyo", "hyo", "myo", _
                                         "ryo", "gyo", "jo", "dyo", "byo", "pyo", ""
                                        If BracketsB = True And BracketsF = False Then
                                            Select Case strWordLastTwo & "|" & strWordLastOne
                                                Case "ま|よ"
                                                    strJapen = "u"
                                                    strRev = "{u}"
                                                Case Else
                                                    strJapen = "{o}"
                                                    strRev = "{o}"
                                            End Select
                                        Else
                                            strJapen = "{o}"
                                            strRev = "{o}"
                                        End If
                                    ' A preceding romanization outside the o row, such as ka,
                                    ' keeps う as u even though Rev is {o}.
                                    Case Else
                                        strJapen = "u"
                                        strRev = "{u}"
                                End Select
                            Else
                                ' With no second predecessor, this list includes no and mo and
                                ' ignores the bracket flags. An empty strKanaLastOne is not
                                ' listed, so it falls through to u.
                                Select Case strKanaLastOne
                                    Case "o", "{o}", "ko", "so", "to", "no", "ho", "mo", "yo", "{yo}", "ro", _
                                         "wo", "go", "zo", "do", "bo", "po", "kyo", "sho", "cho", "nyo", _
                                         "hyo", "myo", "ryo", "gyo", "jo", "dyo", "byo", "pyo"
                                        strJapen = "{o}"
                                        strRev = "{o}"
                                    Case Else
                                        strJapen = "u"
                                        strRev = "{u}"
                                End Select
                            End If
                        ' Any Rev other than {o}, for example {u}, leaves う as u.
                        Case Else
                            strJapen = "u"
                            strRev = "{u}"
                    End Select
                Else
                    ' A kana-kind switch other than 片仮名 to 平仮名 also gives u.
                    strJapen = "u"
                    strRev = "{u}"
                End If
        End Select
    End Sub

End Module
