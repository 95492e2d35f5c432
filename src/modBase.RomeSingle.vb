' Converts one character into romanized output by setting shared state instead of returning a
' value. strJapen receives the text to emit, strRev holds the brace-wrapped vowel class of the
' last kana, KanaKind records hiragana versus katakana, and several flags mark kana, alphabet,
' word and bracket context. Plain kana get fixed spellings such as shi, chi, tsu and fu, identical
' for both scripts. Small kana, っ/ッ, う/ウ, は/ハ and ヵ/ヶ are handed to Base_Rome_Change with the
' current strRev. The long-vowel mark and 々 reuse values left by earlier processing, so characters
' must be fed one per call in text order; everything else passes through, becomes a space, or
' emits nothing.
Partial Module modBase

    '-------------------------------------------------------------------------------
    '変換プロセス(一文字（単品）)
    '-------------------------------------------------------------------------------
    Public Sub Base_Rome_Single(ByVal lrc As String)

        ' Each Case lists single characters and the first matching Case wins, so an lrc of any
        ' other length matches nothing listed and reaches Case Else, which emits an empty string.
        Select Case lrc
            ' Pattern for a plain kana: strRev gets the vowel class in braces, LastKanaFlag is
            ' raised, KanaKind names the script, and strJapen gets the romaji. For example, か
            ' leaves strRev "{a}" and strJapen "ka".
            Case "あ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "a"
            ' Small kana branches set neither strRev nor strJapen here. Base_Rome_Change receives
            ' lrc together with strRev still holding the previous character's marker, so after か
            ' it is passed "{a}".
            Case "ぁ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)

            ' The other a-row kana, voiced or not, all share the marker "{a}". Only the consonant
            ' part of strJapen differs.
            Case "か"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ka"
            Case "さ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "sa"
            Case "た"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ta"
            Case "な"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "na"
            ' は is the one plain a-row kana without a fixed spelling. Its strJapen and strRev are
            ' whatever Base_Rome_Change leaves after this call.
            Case "は"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ま"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ma"

            Case "や"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ya"
            ' Small ゃ takes the same delegated route as the other small kana. Its output therefore
            ' depends on the marker left by the character before it.
            Case "ゃ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ら"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ra"
            Case "わ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "wa"
            ' Small ゎ is delegated like ゃ, while the full-size わ above has the fixed spelling
            ' "wa".
            Case "ゎ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)


            ' Voiced a-row kana (ga, za, da, ba, pa) map directly. They do not go through the
            ' small-kana routine.
            Case "が"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ga"
            Case "ざ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "za"
            Case "だ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "da"
            Case "ば"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ba"
            Case "ぱ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "pa"

            ' The i-row starts here. Every kana in it sets the marker "{i}", whatever its
            ' consonant spelling.
            Case "い"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "i"
            ' Small ぃ keeps the previous marker and defers to Base_Rome_Change, like the other
            ' small vowels.
            Case "ぃ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)


            Case "き"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ki"
            ' し and ち produce three-letter spellings, "shi" and "chi". The vowel marker is still
            ' just "{i}", so a following ー emits "{i}", not a repeat of the syllable.
            Case "し"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "shi"
            Case "ち"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "chi"
            Case "に"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ni"
            Case "ひ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "hi"
            Case "み"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "mi"
            Case "り"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ri"

            ' The obsolete kana ゐ maps to "wi" and is treated as an ordinary i-row kana.
            Case "ゐ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "wi"


            Case "ぎ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "gi"

            Case "じ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ji"
            ' ぢ yields "ji", exactly like じ. The romaji output alone cannot tell the two apart,
            ' though KanaKind and strRev match too.
            Case "ぢ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ji"

            Case "び"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "bi"
            Case "ぴ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "pi"

            ' う and small ぅ both skip the fixed table and go to Base_Rome_Change with the existing
            ' strRev. They are the only u-row kana that do not set "{u}" here.
            Case "う"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)
            Case "ぅ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)


            Case "く"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ku"
            Case "す"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "su"
            ' つ spells as "tsu" with marker "{u}".
            Case "つ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "tsu"

            ' っ sets no output itself. It passes the preceding kana's marker to Base_Rome_Change,
            ' so its effect depends on that routine.
            Case "っ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ぬ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "nu"
            ' ふ spells as "fu", not "hu", but its marker is still "{u}".
            Case "ふ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "fu"
            Case "む"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "mu"
            Case "ゆ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "yu"

            ' Small ゅ is delegated with the current strRev, like ゃ and ょ.
            Case "ゅ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)


            Case "る"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ru"

            Case "ぐ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "gu"
            Case "ず"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "zu"
            ' づ yields "zu", the same as ず, mirroring how ぢ and じ both give "ji".
            Case "づ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "zu"
            Case "ぶ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "bu"
            Case "ぷ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "pu"


            ' The e-row begins. Its kana set "{e}", and small ぇ is again delegated.
            Case "え"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "e"
            Case "ぇ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)

            Case "け"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ke"
            Case "せ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "se"
            Case "て"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "te"
            Case "ね"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ne"
            Case "へ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "he"
            Case "め"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "me"
            Case "れ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "re"

            ' The obsolete kana ゑ maps to "we" with marker "{e}".
            Case "ゑ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "we"

            Case "げ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ge"
            Case "ぜ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ze"
            Case "で"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "de"
            Case "べ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "be"
            Case "ぺ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "pe"


            ' The o-row begins with marker "{o}". The small ぉ below is delegated.
            Case "お"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "o"
            Case "ぉ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)


            Case "こ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ko"
            Case "そ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "so"
            Case "と"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "to"
            Case "の"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "no"
            Case "ほ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ho"
            Case "も"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "mo"

            Case "よ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "yo"
            ' Small ょ is delegated. After よ or another o-row kana it receives strRev "{o}".
            Case "ょ"
                LastKanaFlag = True
                KanaKind = "平仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ろ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "ro"

            ' を is spelled "wo", not "o", so it differs from お in output though both set "{o}".
            Case "を"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "wo"

            Case "ご"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "go"
            Case "ぞ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "zo"
            Case "ど"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "do"
            Case "ぼ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "bo"
            Case "ぽ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "po"

            ' ん sets the marker "{n}" rather than a vowel. A following ー therefore emits "{n}".
            Case "ん"
                strRev = "{n}"
                LastKanaFlag = True
                KanaKind = "平仮名"
                strJapen = "n"
            ' The katakana block repeats the hiragana spellings and markers exactly. Only KanaKind
            ' changes to the katakana label, so callers must read KanaKind to tell scripts apart.
            Case "ア"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "a"
            Case "ァ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)


            Case "カ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ka"
            ' Small ヵ is delegated. It has no hiragana counterpart case here, so a small hiragana
            ' ka would fall to Case Else and emit nothing.
            Case "ヵ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "サ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "sa"
            Case "タ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ta"
            Case "ナ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "na"

            ' ハ is delegated exactly like は, so both scripts depend on Base_Rome_Change for this
            ' syllable.
            Case "ハ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "マ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ma"

            Case "ヤ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ya"
            Case "ャ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ラ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ra"
            Case "ワ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "wa"
            Case "ヮ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)


            Case "ガ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ga"
            Case "ザ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "za"
            Case "ダ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "da"
            Case "バ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ba"
            Case "パ"
                strRev = "{a}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "pa"

            Case "イ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "i"
            Case "ィ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "キ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ki"
            Case "シ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "shi"
            Case "チ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "chi"
            Case "ニ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ni"
            Case "ヒ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "hi"
            Case "ミ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "mi"
            Case "リ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ri"

            Case "ヰ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "wi"


            Case "ギ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "gi"
            Case "ジ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ji"
            Case "ヂ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ji"
            Case "ビ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "bi"
            Case "ピ"
                strRev = "{i}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "pi"
            ' ウ and ゥ are delegated, matching the hiragana う and ぅ handling.
            Case "ウ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)
            Case "ゥ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)


            Case "ク"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ku"
            Case "ス"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "su"
            Case "ツ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "tsu"
            ' ッ passes the previous marker on to Base_Rome_Change, as っ does.
            Case "ッ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ヌ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "nu"
            Case "フ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "fu"
            Case "ム"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "mu"
            Case "ユ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "yu"

            Case "ュ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ル"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ru"

            ' ヴ has a fixed "vu" spelling only in katakana. A hiragana ゔ has no case and falls to
            ' Case Else.
            Case "ヴ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "vu"
            Case "グ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "gu"
            Case "ズ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "zu"
            Case "ヅ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "zu"
            Case "ブ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "bu"
            Case "プ"
                strRev = "{u}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "pu"


            Case "エ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "e"
            Case "ェ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "ケ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ke"
            ' Small ヶ is delegated, like ヵ. It has no hiragana partner in this table.
            Case "ヶ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "セ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "se"
            Case "テ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "te"
            Case "ネ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ne"
            Case "ヘ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "he"
            Case "メ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "me"
            Case "レ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "re"

            Case "ヱ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "we"


            Case "ゲ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ge"
            Case "ゼ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ze"
            Case "デ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "de"
            Case "ベ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "be"
            Case "ペ"
                strRev = "{e}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "pe"


            ' The katakana o-row mirrors the hiragana one, including delegation of small ォ and ョ.
            Case "オ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "o"
            Case "ォ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)

            Case "コ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ko"
            Case "ソ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "so"
            Case "ト"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "to"
            Case "ノ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "no"
            Case "ホ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ho"
            Case "モ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "mo"
            Case "ヨ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "yo"
            Case "ョ"
                LastKanaFlag = True
                KanaKind = "片仮名"
                Base_Rome_Change(lrc, strRev)


            Case "ロ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "ro"

            Case "ヲ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "wo"

            Case "ゴ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "go"
            Case "ゾ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "zo"
            Case "ド"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "do"
            Case "ボ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "bo"
            Case "ポ"
                strRev = "{o}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "po"

            ' ン sets "{n}" just as ん does.
            Case "ン"
                strRev = "{n}"
                LastKanaFlag = True
                KanaKind = "片仮名"
                strJapen = "n"
            ' The long-vowel mark emits the current strRev as its text, so カー gives "ka" then
            ' "{a}". strRev and KanaKind stay unchanged, so ーー emits "{a}" twice and keeps the
            ' earlier script label.
            Case "ー"
                strJapen = strRev
                strRev = strRev
                LastKanaFlag = True

            ' 々 emits strJapenLast, which this method never assigns. It also keeps strRev, and
            ' KanaKind is not touched.
            Case "々"
                strJapen = strJapenLast
                strRev = strRev
                LastKanaFlag = True

                '括弧
            Case "("
                ' ASCII "(" is emitted as is but clears strRev, so a ー right after it emits an
                ' empty string. It opens bracket tracking by raising BracketsF and lowering
                ' BracketsB.
                strJapen = lrc
                strRev = ""
                BracketsF = True
                BracketsB = False
                LastKanaFlag = False

            ' ASCII ")" keeps strRev, unlike "(". BracketsB becomes True only when a "(" is still
            ' open. "(" then ")" sets BracketsB True and BracketsF False, while a second ")"
            ' resets both to False.
            Case ")"
                strJapen = lrc
                strRev = strRev
                If BracketsF = True Then
                    BracketsB = True
                    BracketsF = False
                Else
                    BracketsB = False
                    BracketsF = False
                End If
                LastKanaFlag = False

            ' Voicing marks and kana iteration marks emit nothing and keep strRev. Unlike 々, the
            ' iteration marks here do not repeat earlier output.
            Case "゛", "゜", "ヽ", "ヾ", "〆", "ゝ", "ゞ"
                strJapen = ""
                strRev = strRev
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' Full-width, CJK and vertical-form brackets pass through unchanged. They keep strRev
            ' and never touch BracketsF or BracketsB, which only the ASCII parentheses drive.
            Case "（", "）", _
                "［", "］", _
                "[", "]", _
                "〔", "〕", _
                "【", "】", _
                "〖", "〗", _
                "《", "》", _
                "〈", "〉", _
                "『", "』", _
                "「", "」", _
                "{", "}", _
                "｛", "｝", _
                "﹙", "﹚", _
                "﹛", "﹜", _
                "﹝", "﹞", _
                "︵", "︶", _
                "︹", "︺", _
                "︿", "﹀", _
                "︽", "︾", _
                "﹁", "﹂", _
                "﹃", "﹄", _
                "︻", "︼", _
                "︷", "︸"
                strJapen = lrc
                strRev = strRev
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' Quote characters, some given by code point, pass through with strRev kept. A ー after
            ' a closing quote still emits the marker of the kana before it.
            Case """", ChrW(&H201C), ChrW(&H201D), ChrW(&HFF02), _
                "'", "〃", "＇", "‘", "’"

                strJapen = lrc
                strRev = strRev
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' Latin letters in half and full width pass through unchanged, with no width folding.
            ' They clear strRev and raise EngWordFlag. LastKanaFlag is not assigned, so "かa"
            ' leaves it True from か.
            Case "a", "A", "ａ", "Ａ", _
                "b", "B", "ｂ", "Ｂ", _
                "c", "C", "ｃ", "Ｃ", _
                "d", "D", "ｄ", "Ｄ", _
                "e", "E", "ｅ", "Ｅ", _
                "f", "F", "ｆ", "Ｆ", _
                "g", "G", "ｇ", "Ｇ", _
                "h", "H", "ｈ", "Ｈ", _
                "i", "I", "ｉ", "Ｉ", _
                "j", "J", "ｊ", "Ｊ", _
                "k", "K", "ｋ", "Ｋ", _
                "l", "L", "ｌ", "Ｌ", _
                "m", "M", "ｍ", "Ｍ", _
                "n", "N", "ｎ", "Ｎ", _
                "o", "O", "ｏ", "Ｏ", _
                "p", "P", "ｐ", "Ｐ", _
                "q", "Q", "ｑ", "Ｑ", _
                "r", "R", "ｒ", "Ｒ", _
                "s", "S", "ｓ", "Ｓ", _
                "t", "T", "ｔ", "Ｔ", _
                "u", "U", "ｕ", "Ｕ", _
                "v", "V", "ｖ", "Ｖ", _
                "w", "W", "ｗ", "Ｗ", _
                "x", "X", "ｘ", "Ｘ", _
                "y", "Y", "ｙ", "Ｙ", _
                "z", "Z", "ｚ", "Ｚ"

                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                EngWordFlag = True
            ' Digits of both widths pass through and clear strRev. Unlike letters, they clear
            ' LastKanaFlag and leave EngWordFlag as it was.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", _
                "０", _
                "１", _
                "２", _
                "３", _
                "４", _
                "５", _
                "６", _
                "７", _
                "８", _
                "９"
                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True

                LastKanaFlag = False

            ' Punctuation, currency, math, arrow, block and unit symbols, including some given by
            ' code point, pass through unchanged. strRev is cleared, so a ー after any of them
            ' emits an empty string.
            Case ",", "，", "﹐", _
                ".", "．", "。", "﹒", _
                "!", "！", "﹗", _
                "?", "？", "﹖", _
                ";", "；", "﹔", _
                ":", "：", "﹕", _
                "…", _
                "@", "＠", "﹫", _
                "·", _
                "#", "＃", "﹟", _
                "$", "＄", "﹩", _
                "%", "％", "﹪", _
                "^", "＾", _
                "&", "＆", "﹠", _
                "*", "＊", "﹡", _
                "`", "｀", _
                "~", "～", _
                "\", "＼", "﹨", _
                "/", "／", _
                "、", "﹑", _
                "|", "｜", _
                "-", "－", "﹣", _
                "_", "＿", _
                "—", _
                "+", "＋", "﹢", _
                "=", "＝", "﹦", _
                "°", "′", "″", _
                "￡", "￥", _
                "‰", "℃", _
                "¤", "￠", "€", _
                "¨", "ˇ", "ˉ", "￣", "‖", _
                "≈", "≡", "≠", "≤", "≥", "＜", "﹤", "<", "＞", "﹥", ">", "≮", "≯", _
                "∷", "±", "×", "÷", "∫", "∮", "∝", "∞", "∧", "∨", "∑", "∏", "∪", "∩", "∈", "∵", _
                "∴", "⊥", "∥", "∠", "⌒", "⊙", "≌", "∽", "√", _
                "§", "№", "☆", "★", "○", "●", "◎", "◇", "◆", "□", "■", _
                "△", "▲", "※", "→", "←", "↑", "↓", "〓", "ˊ", "ˋ", "˙", _
                "–", "―", "‥", "‵", "℅", "℉", "↖", "↗", "↘", "↙", "∕", "∟", "∣", "≒", "≦", "≧", _
                "⊿", "╭", "╮", "╯", "╰", "╱", "╲", "╳", _
                "☉", "⊕", "〒", "〝", "〞", "∶", "♂", "♀", _
                "▁", "▂", "▃", "▄", "▅", "▆", "▇", "█", "▉", "▊", "▋", _
                "▌", "▍", "▎", "▏", "▓", "▔", "▕", "▼", "▽", "◢", "◣", "◤", "◥", _
                "〡", "〢", "〣", "〤", "〥", "〦", "〧", "〨", "〩", "︱", "︳", "︴", _
                "﹉", "﹊", "﹋", "﹌", "﹍", "﹎", "﹏", ChrW(3), ChrW(&HE7E7), _
                ChrW(&HE7E8), ChrW(&HE7E9), ChrW(&HE7EA), ChrW(&HE7EB), _
                ChrW(&HE7EC), ChrW(&HE7ED), ChrW(&HE7EE), ChrW(&HE7EF), _
                ChrW(&HE7F0), ChrW(&HE7F1), ChrW(&HE7F2), ChrW(&HE7F3), _
                "〇", "㊣", _
                "㎎", "㎏", "㎜", "㎝", "㎞", "㎡", "㏄", "㏎", "㏑", "㏒", "㏕", "︰", "￢", _
                "￤", "℡", "㈱", "‐"

                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' Greek letters pass through with strRev cleared. Unlike Latin letters, they clear
            ' LastKanaFlag and do not raise EngWordFlag.
            Case "Α", "Β", "Γ", "Δ", "Ε", "Ζ", "Η", "Θ", "Ι", "Κ", "Λ", "Μ", _
                "Ν", "Ξ", "Ο", "Π", "Ρ", "Σ", "Τ", "Υ", "Φ", "Χ", "Ψ", "Ω", "α", _
                "β", "γ", "δ", "ε", "ζ", "η", "θ", "ι", "κ", "λ", "μ", "ν", "ξ", "ο", _
                "π", "ρ", "σ", "τ", "υ", "φ", "χ", "ψ", "ω"

                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' Cyrillic letters are handled the same way as Greek.
            Case "А", "Б", "В", "Г", "Д", "Е", "Ё", "Ж", "З", "И", "Й", "К", "Л", "М", _
                "Н", "О", "П", "Р", "С", "Т", "У", "Ф", "Х", "Ц", "Ч", "Ш", "Щ", "Ъ", "Ы", _
                "Ь", "Э", "Ю", "Я", "а", "б", "в", "г", "д", "е", "ё", "ж", "з", "и", "й", _
                "к", "л", "м", "н", "о", "п", "р", "с", "т", "у", "ф", "х", "ц", "ч", "ш", _
                "щ", "ъ", "ы", "ь", "э", "ю", "я"
                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' Accented and special Latin letters, some given by code point, follow the
            ' plain-letter rule. They raise EngWordFlag and leave LastKanaFlag unassigned.
            Case "ā", "á", "ǎ", "à", "ē", "é", "ě", "è", "ī", "í", "ǐ", "ì", "ō", _
                "ó", "ǒ", "ò", "ū", "ú", "ǔ", "ǖ", "ǘ", "ǚ", "ǜ", "ü", "ê", "ɑ", _
                ChrW(&HE7C7), "ń", "ň", ChrW(&HE7C8), "ɡ"
                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                EngWordFlag = True
            ' Roman numerals and enclosed or parenthesized numbers pass through literally, with no
            ' conversion to digits.
            Case "ⅰ", "ⅱ", "ⅲ", "ⅳ", "ⅴ", "ⅵ", "ⅶ", "ⅷ", "ⅸ", "ⅹ", _
                "Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ", "Ⅴ", "Ⅵ", "Ⅶ", "Ⅷ", "Ⅸ", "Ⅹ", "Ⅺ", "Ⅻ", _
                "⒈", "⒉", "⒊", "⒋", "⒌", "⒍", "⒎", "⒏", "⒐", "⒑", "⒒", "⒓", _
                "⒔", "⒕", "⒖", "⒗", "⒘", "⒙", "⒚", "⒛", "⑴", "⑵", "⑶", "⑷", _
                "⑸", "⑹", "⑺", "⑻", "⑼", "⑽", "⑾", "⑿", "⒀", "⒁", "⒂", "⒃", _
                "⒄", "⒅", "⒆", "⒇", "①", "②", "③", "④", "⑤", "⑥", "⑦", "⑧", _
                "⑨", "⑩", "㈠", "㈡", "㈢", "㈣", "㈤", "㈥", "㈦", "㈧", _
                "㈨", "㈩"
                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                LastKanaFlag = False
            ' Bopomofo symbols are emitted unchanged with strRev cleared, like other non-Japanese
            ' scripts.
            Case "ㄉ", "ㄓ", "ㄚ", "ㄞ", _
                "ㄢ", "ㄦ", "ㄆ", "ㄊ", "ㄍ", "ㄐ", "ㄔ", "ㄗ", "ㄧ", "ㄛ", _
                "ㄟ", "ㄣ", "ㄇ", "ㄋ", "ㄎ", "ㄑ", "ㄕ", "ㄘ", "ㄨ", "ㄜ", _
                "ㄠ", "ㄤ", "ㄈ", "ㄏ", "ㄒ", "ㄖ", "ㄙ", "ㄩ", "ㄝ", "ㄡ", "ㄥ"
                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                LastKanaFlag = False
            ' Box-drawing characters pass through with strRev cleared.
            Case "┌", "┍", "┎", "┏", _
                "┐", "┑", "┒", "┓", _
                "└", "┕", "┖", "┗", _
                "┘", "┙", "┚", "┛", _
                "├", "┝", "┞", "┟", "┠", "┡", "┢", "┣", _
                "┤", "┥", "┦", "┧", "┨", "┩", "┪", "┫", _
                "┬", "┭", "┮", "┯", "┰", "┱", "┲", "┳", _
                "┴", "┵", "┶", "┷", "┸", "┹", "┺", "┻", _
                "┼", "┽", "┾", "┿", "╀", "╁", "╂", "╃", "╄", "╅", "╆", "╇", "╈", "╉", "╊", "╋", _
                "─", "┄", "┈", "━", "┅", "┉", _
                "│", "┆", "┊", "┃", "┇", "┋"
                strJapen = lrc
                strRev = ""
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' A half-width space, a full-width space and a tab all become one ASCII space. strRev
            ' is cleared, so a later ー emits nothing.
            Case " ", "　", vbTab
                strJapen = " "
                strRev = ""
                SlAlphabetFlag = True
                LastKanaFlag = False

            ' Kanji and any other unlisted character emit nothing and keep strRev. For "か漢ー", か
            ' sets "{a}", 漢 emits "" and keeps "{a}", and ー then emits "{a}".
            Case Else
                strJapen = ""
                strRev = strRev
                SlAlphabetFlag = True
                LastKanaFlag = False

        End Select
    End Sub

End Module
