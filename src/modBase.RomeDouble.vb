Partial Module modBase
    '二文字の読み込み
    Sub Base_Rome_Double(ByVal lrc As String)

        '書き込み済み漢字を消す
        If LastClearFlag = True Then
            ' Clearing is deferred. A one-character lrc sets LastClearFlag, and only the following
            ' call wipes the variables, so the last character's reading and history stay readable
            ' after that call returns.
            Mod_Rome_Variable_Clear()
            ' Resetting the flag here makes the wipe run once for each time a one-character call
            ' sets it. Without the reset, every later call would clear the state before reading
            ' it. Because lrc.Length is read a few lines down, a Nothing argument throws a
            ' NullReferenceException there. An empty string falls through every branch and ends in
            ' Case Else.
            LastClearFlag = False
        End If
        '最後の漢字の場合
        If lrc.Length = 1 Then LastClearFlag = True

        ' The history shifts only when the previous call set LastKanaFlag. Oldest slots are copied
        ' first so no value is overwritten before it moves, and all of this must run before
        ' strJapen, strWord and KanaKind are replaced below.
        If LastKanaFlag = True Then
            ' The reading history has two slots and the oldest reading is dropped. For example,
            ' after a call that matched "きゃ", the next call moves "kya" into strKanaLastOne and
            ' moves the former strKanaLastOne into strKanaLastTwo. LastKanaFlag is not reset
            ' inside this block, so whether the following call shifts again depends on what this
            ' call leaves in the flag.
            strKanaLastTwo = strKanaLastOne
            strKanaLastOne = strJapen
            ' The character history has three slots, one more than the reading history, so a
            ' character stays here one call longer than its reading does.
            strWordLastThree = strWordLastTwo
            strWordLastTwo = strWordLastOne
            ' strWordLastOne gets strWord, which is only the first character of the previous lrc.
            ' After "きゃ" it holds "き", while the full sound is in strKanaLastOne as "kya".
            strWordLastOne = strWord
            ' The はは case and 々 do not assign KanaKind. After a はは pair, the value shifted here is
            ' whatever KanaKind held before that call.
            LastKanaKind = KanaKind
        End If

        'Leftでなく、右辺から処理しなければならない
        Select Case lrc.Length
            ' The lookahead holds up to three characters after the first. For example, "きゃあい"
            ' gives "ゃ", "あ", "い". The second character is stored even when a pair match consumes
            ' it. Lengths of 0 or above 4 match no case and leave the previous lookahead values
            ' unchanged.
            Case 4
                ' Mid is 1-based, so Mid(lrc, 2, 1) is the character right after the one being
                ' converted. For "しゅっぱ" this gives "ゅ" and "っ", and Right gives "ぱ".
                strWordNextOne = Mid(lrc, 2, 1)
                strWordNextTwo = Mid(lrc, 3, 1)
                ' With exactly four characters, Right(lrc, 1) returns the same character as
                ' Mid(lrc, 4, 1).
                strWordNextThree = Microsoft.VisualBasic.Right(lrc, 1)
            Case 3
                ' With three characters, both middle slots come from Mid. For example, "ちゃん" gives
                ' "ゃ" and "ん".
                strWordNextOne = Mid(lrc, 2, 1)
                strWordNextTwo = Mid(lrc, 3, 1)
                ' The third slot is blanked rather than left alone, so a character from an earlier
                ' four-character call does not linger in strWordNextThree.
                strWordNextThree = ""
            Case 2
                ' For a two-character lrc such as "きゃ", Right gives "ゃ". That is the same small
                ' kana the pair match below consumes together with "き".
                strWordNextOne = Microsoft.VisualBasic.Right(lrc, 1)
                strWordNextTwo = ""
                strWordNextThree = ""
            Case 1
                ' A single character has no lookahead, so all three slots are emptied. This is
                ' also the call that sets LastClearFlag for the next call.
                strWordNextOne = ""
                strWordNextTwo = ""
                strWordNextThree = ""
        End Select

        ' These flags are reset on every call, and each branch below sets only the ones it needs.
        SlAlphabetFlag = False
        ' DbAlphabetFlag becomes True again only in the pair branch. After 々, after the mid-string
        ' はは branch, or after Case Else, it ends this method False.
        DbAlphabetFlag = False
        ' No branch in this method sets EngWordFlag to True. Here it is only cleared.
        EngWordFlag = False

        ' The old reading is saved before strJapen is replaced so that 々 can repeat it. Unlike the
        ' history shift above, this runs on every call.
        strJapenLast = strJapen
        ' strWord is only the first character, even when a two-kana sound matches.
        strWord = Microsoft.VisualBasic.Left(lrc, 1)

        ' 々 repeats the previous reading with a leading space, so a previous strJapen of "ya"
        ' gives " ya". Setting LastKanaFlag to False keeps this repeat out of the history shift on
        ' the next call.
        If Microsoft.VisualBasic.Left(lrc, 1) = "々" Then
            ' strJapenLast was captured before this line, so the repeat uses the previous call's
            ' reading. Consecutive 々 stack spaces, so a reading of "ya" becomes " ya" and then "
            ' ya".
            strJapen = " " & strJapenLast
            DbAlphabetFlag = False
            ' Only this branch of the method sets SlAlphabetFlag to True, while DbAlphabetFlag
            ' stays False. strRev and KanaKind are not assigned here, so they keep the previous
            ' call's values.
            SlAlphabetFlag = True
            LastKanaFlag = False
        ElseIf (Mid(lrc, 2, 2) = "はは" _
        Or Mid(lrc, 2, 2) = "はハ" _
        Or Mid(lrc, 2, 2) = "ハハ" _
        Or Mid(lrc, 2, 2) = "ハは") Then
            ' The flags are cleared after Base_Rome_Single returns, so these values override
            ' whatever it set.
            Base_Rome_Single(Microsoft.VisualBasic.Left(lrc, 1))
            ' This branch handles the character in front of a はは pair. For "ははは", the first は goes
            ' to Base_Rome_Single alone, and the remaining two can match the はは case if a later
            ' call starts with them. Mixed pairs such as "はハ" are tested here, but they have no
            ' Case of their own below.
            DbAlphabetFlag = False
            SlAlphabetFlag = False
        Else
            '二文字に反応した場合、後は小文字扱い
            DbAlphabetFlag = True
            ' Unqualified Left binds to the string function because this is a module. Moved into a
            ' Form, it would bind to the form's Left property instead.
            Select Case Left(lrc, 2)
                'かな
                Case "きゃ"
                    ' strRev holds the sound's vowel in braces. LastKanaFlag makes the next call
                    ' push this reading into the history, and KanaKind records hiragana (平仮名) or
                    ' katakana (片仮名) for LastKanaKind.
                    strRev = "{a}"
                    ' Every pair case sets LastKanaFlag to True. A matched pair is therefore
                    ' always pushed into the history on the next call, unlike 々.
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "kya"
                Case "しゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    ' The し, ち and じ rows drop the y, giving "sha", "cha" and "ja". The other rows
                    ' keep it, as in "kya" and "nya".
                    strJapen = "sha"
                Case "ちゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "cha"
                Case "にゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "nya"
                Case "ひゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "hya"
                Case "みゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "mya"
                Case "りゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "rya"
                Case "ぎゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "gya"
                Case "じゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    ' じゃ and ぢゃ both give "ja", so the reading alone does not tell them apart. The
                    ' same holds for ぢょ, ぢゅ, ぢぇ and the katakana ヂ pairs.
                    strJapen = "ja"
                Case "ぢゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "ja"
                Case "びゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "bya"
                Case "ぴゃ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "pya"
                Case "きょ"
                    ' In every case that assigns strRev, the vowel in braces equals the final
                    ' letter of strJapen, as with "kyo" and {o}. A change to one should be matched
                    ' in the other.
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "kyo"
                Case "しょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "sho"
                Case "ちょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "cho"
                Case "にょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "nyo"
                Case "ひょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "hyo"
                Case "みょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "myo"
                Case "りょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "ryo"
                Case "ぎょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "gyo"
                Case "じょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "jo"
                Case "ぢょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "jo"
                ' でょ and でゅ keep the d as "dyo" and "dyu", unlike ぢょ and ぢゅ.
                Case "でょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "dyo"
                Case "びょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "byo"
                Case "ぴょ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "pyo"
                Case "きゅ"
                    ' The ゅ pairs give {u} and a reading that ends in "u".
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "kyu"
                Case "しゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "shu"
                Case "ちゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "chu"
                Case "にゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "nyu"
                Case "ひゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "hyu"
                Case "みゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "myu"
                Case "りゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "ryu"
                Case "ぎゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "gyu"
                Case "じゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    ' じゅ and ぢゅ share "ju". strWord still keeps them apart, because it holds the
                    ' first character, "じ" or "ぢ".
                    strJapen = "ju"
                Case "ぢゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "ju"
                Case "でゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "dyu"
                Case "びゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "byu"
                Case "ぴゅ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "pyu"
                ' This is the katakana mirror of the hiragana table above. Readings and strRev
                ' match, and only KanaKind differs.
                Case "キャ"
                    ' Select Case on strings follows Option Compare. Under the default Binary
                    ' comparison these katakana cases are distinct. Under Option Compare Text,
                    ' which ignores kana type, the earlier hiragana case would match first and
                    ' KanaKind would be recorded as 平仮名.
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "kya"
                Case "シャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "sha"
                Case "チャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "cha"
                Case "ニャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "nya"
                Case "ヒャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "hya"
                Case "ミャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "mya"
                Case "リャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "rya"
                Case "ギャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "gya"
                Case "ジャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    ' ジャ and ヂャ both give "ja", just as their hiragana forms do.
                    strJapen = "ja"
                Case "ヂャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "ja"
                Case "ビャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "bya"
                Case "ピャ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "pya"
                Case "キョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "kyo"
                Case "ショ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "sho"
                Case "チョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "cho"
                Case "ニョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "nyo"
                Case "ヒョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "hyo"
                Case "ミョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "myo"
                Case "リョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "ryo"
                Case "ギョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "gyo"
                Case "ジョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "jo"
                Case "ヂョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "jo"
                Case "デョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "dyo"
                Case "ビョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "byo"
                Case "ピョ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "pyo"
                Case "キュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "kyu"
                Case "シュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "shu"
                Case "チュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "chu"
                Case "ニュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "nyu"
                Case "ヒュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "hyu"
                Case "ミュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "myu"
                Case "リュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "ryu"
                Case "ギュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "gyu"
                Case "ジュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "ju"
                Case "ヂュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "ju"
                Case "デュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "dyu"
                Case "ビュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "byu"
                Case "ピュ"
                    strRev = "{u}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "pyu"
                ' In this group the small kana sets both the vowel of the reading and strRev, so
                ' つぁ gives "tsa" with {a} and てぃ gives "ti" with {i}.
                Case "つぁ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    ' Pairs built on つ keep "ts": "tsa", "tsi", "tse" and "tso". てぃ and でぃ keep a
                    ' single t or d, giving "ti" and "di".
                    strJapen = "tsa"
                Case "てぃ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "ti"
                Case "ずぃ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "zi"
                Case "でぃ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "di"
                Case "つぃ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "tsi"
                Case "きぇ"
                    ' The ぇ pairs set {e}. As in the earlier rows, きぇ keeps the y as "kye", while
                    ' しぇ, ちぇ and じぇ drop it as "she", "che" and "je".
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "kye"
                Case "しぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "she"
                Case "ちぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "che"
                Case "にぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "nye"
                Case "ひぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "hye"
                Case "みぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "mye"
                Case "りぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "rye"
                Case "ぎぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "gye"
                Case "じぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "je"
                Case "ぢぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "je"
                Case "びぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "bye"
                Case "ぴぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "pye"
                Case "つぇ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "tse"
                Case "つぉ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "平仮名"
                    strJapen = "tso"

                ' These are the katakana counterparts of the group above, with the same readings
                ' and vowels.
                Case "ツァ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "tsa"
                Case "ティ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "ti"
                Case "ズィ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "zi"
                Case "ディ"
                    ' ディ gives "di" and デュ gives "dyu", so the デ pairs keep the d. The ヂ pairs
                    ' instead map to the "j" readings.
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "di"
                Case "ツィ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "tsi"
                Case "キェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "kye"
                Case "シェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "she"
                Case "チェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "che"
                Case "ニェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "nye"
                Case "ヒェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "hye"
                Case "ミェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "mye"
                Case "リェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "rye"
                Case "ギェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "gye"
                Case "ジェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "je"
                Case "ヂェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "je"
                Case "ビェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "bye"
                Case "ピェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "pye"
                Case "ツェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "tse"
                Case "ツォ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "tso"
                ' Only katakana ヴ pairs are listed, so a hiragana ゔ pair reaches Case Else.
                Case "ヴァ"
                    strRev = "{a}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    ' v readings come only from these four ヴ pairs. A pair such as "ヴュ" has no
                    ' case, so it reaches Case Else and only ヴ is passed on.
                    strJapen = "va"
                Case "ヴィ"
                    strRev = "{i}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "vi"
                Case "ヴェ"
                    strRev = "{e}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "ve"
                Case "ヴォ"
                    strRev = "{o}"
                    LastKanaFlag = True
                    KanaKind = "片仮名"
                    strJapen = "vo"

                ' This case sets neither strRev nor KanaKind, so both keep the previous call's
                ' values, and DbAlphabetFlag stays True from above. The reading holds a space
                ' between the two syllables.
                Case "はは", "ハハ"
                    ' This case is reached only when the second and third characters are not a は/ハ
                    ' pair, as in "はは" alone or "ははき". "ははは" is taken by the ElseIf above, and a
                    ' mixed start such as "はハ" goes to Case Else.
                    strJapen = "ha ha"
                    ' On the next call, the history shift stores "ha ha" in strKanaLastOne.
                    ' strWordLastOne receives only the first character, は or ハ.
                    LastKanaFlag = True
                ' No pair matched. DbAlphabetFlag is cleared before the first character alone goes
                ' to Base_Rome_Single, so the pair flag set above does not carry over.
                Case Else
                    ' A one-character lrc always lands here, because Left(lrc, 2) then returns
                    ' that single character, which matches no pair. An empty string lands here as
                    ' well and is passed on as "". Nothing runs after Base_Rome_Single in this
                    ' method, so whatever it sets is left in place.
                    DbAlphabetFlag = False
                    ' Only the first character is passed on. A second character that formed no
                    ' pair, such as the "ん" in "かん", is not consumed here and stays available in
                    ' strWordNextOne.
                    Base_Rome_Single(Microsoft.VisualBasic.Left(lrc, 1))
            End Select
        End If
    End Sub

End Module
