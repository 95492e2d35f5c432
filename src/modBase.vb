' Holds the mode switches shared by the program and the single-character helpers that later text
' processing builds on. Debug_Load puts the main form into debug mode and changes the shared
' file-read settings. Base_WordFlag checks whether one character is a kanji. The two lookup tables
' turn one kana into its katakana or hiragana form. None of these helpers returns a value; each
' writes into module-level variables (WordFlag, PJPJ), so a caller must read the result right
' after the call, before the next call overwrites it.
Option Explicit On

Partial Module modBase


#Region "变量声明"
    ''' <summary>
    ''' Starts at 100, and in this module only Debug_Load changes it, to 1000.
    ''' </summary>
    Public FileReadLong As Integer = 100
    ''' <summary>
    ''' True in normal mode; Debug_Load clears it. Nothing here sets it back.
    ''' </summary>
    Public FileReadflag As Boolean = True
    ''' <summary>
    ''' Stays False until Debug_Load runs. Once set, nothing in this module returns it to False, so
    ''' debug mode lasts for the rest of the session.
    ''' </summary>
    Public DebugMode As Boolean = False
#End Region

#Region "软件调试模式"
    ''' <summary>
    ''' Changes the given form's controls and the three module fields above in one step. Calling it
    ''' twice gives the same state as calling it once. It assumes frm is already created, because
    ''' every control is reached through it.
    ''' </summary>
    Public Sub Debug_Load(ByVal frm As frmMain)
        With frm
            .Text = "LRC Kana Tools [Debug]"
            ' Gives the debug tab its visible caption, which is otherwise left as the designer set
            ' it.
            .TabDebug.Text = "デバッグ"
            ' Makes txtZY1 editable by hand and shows labZYInfo, which normal mode keeps hidden.
            .txtZY1.ReadOnly = False
            .labZYInfo.Visible = True
            ' With DropDown the user can type any value into these four delete-option combos, not
            ' only pick one from the list as a locked style would require.
            .cmbTextDel1.DropDownStyle = ComboBoxStyle.DropDown
            .cmbTextDel2.DropDownStyle = ComboBoxStyle.DropDown
            .cmbAllDel1.DropDownStyle = ComboBoxStyle.DropDown
            .cmbAllDel2.DropDownStyle = ComboBoxStyle.DropDown
            ' The new read limit takes effect only for reads that start after this point. The flag
            ' and DebugMode change together, so code testing either one sees the same mode.
            FileReadLong = 1000
            FileReadflag = False
            DebugMode = True
        End With
    End Sub
#End Region

#Region "单词识别"
    ''' <summary>
    ''' Sets WordFlag True when str is one kanji (a CJK ideograph) and False for anything else:
    ''' kana, 々, Latin letters, digits, punctuation and brackets. Callers gather runs of such
    ''' characters into one word.
    ''' </summary>
    Public Sub Base_WordFlag(ByVal str As String)
        Select Case str
            ' Three ranges of UTF-16 code units: CJK Extension A (U+3400–U+4DBF), the main CJK
            ' Unified Ideographs block (U+4E00–U+9FFF) and the compatibility ideographs
            ' (U+F900–U+FAFF). A kanji outside the Basic Multilingual Plane is stored as a
            ' surrogate pair starting with a high surrogate (U+D800–U+DBFF), so such input falls
            ' to Case Else.
            Case ChrW(&H3400) To ChrW(&H4DBF), ChrW(&H4E00) To ChrW(&H9FFF), ChrW(&HF900) To ChrW(&HFAFF)
                WordFlag = True
            ' An empty string sorts below ChrW(&H3400), so it also lands here and gives False.
            Case Else
                WordFlag = False
        End Select
    End Sub
#End Region

#Region "单个字符平假转换（查表法）"
    ''' <summary>
    ''' Reports its result in PJPJ, one character at a time, so converting a whole string means
    ''' calling it per character and appending PJPJ each time. For example, "か" gives "カ", and "ゃ"
    ''' gives the small "ャ", so small kana stay small.
    ''' </summary>
    Public Sub Base_Kana_To_Katakana(ByVal str As String)
        'ひらがな→カタカナ
        Select Case str
            Case "あ"
                PJPJ = "ア"
            Case "ぁ"
                PJPJ = "ァ"
            Case "か"
                PJPJ = "カ"
            ' ヵ is already katakana and maps to itself, the same as Case Else would give. The same
            ' holds for ヴ and ヶ further down.
            Case "ヵ"
                PJPJ = "ヵ"
            Case "さ"
                PJPJ = "サ"
            Case "た"
                PJPJ = "タ"
            Case "な"
                PJPJ = "ナ"
            Case "は"
                PJPJ = "ハ"
            Case "ま"
                PJPJ = "マ"
            Case "や"
                PJPJ = "ヤ"
            Case "ゃ"
                PJPJ = "ャ"
            Case "ら"
                PJPJ = "ラ"
            Case "わ"
                PJPJ = "ワ"
            Case "ゎ"
                PJPJ = "ヮ"
            Case "が"
                PJPJ = "ガ"
            Case "ざ"
                PJPJ = "ザ"
            Case "だ"
                PJPJ = "ダ"
            Case "ば"
                PJPJ = "バ"
            Case "ぱ"
                PJPJ = "パ"
                '↑↓
            Case "い"
                PJPJ = "イ"
            Case "ぃ"
                PJPJ = "ィ"
            Case "き"
                PJPJ = "キ"
            Case "し"
                PJPJ = "シ"
            Case "ち"
                PJPJ = "チ"
            Case "に"
                PJPJ = "ニ"
            Case "ひ"
                PJPJ = "ヒ"
            Case "み"
                PJPJ = "ミ"
            Case "り"
                PJPJ = "リ"
            ' The old kana ゐ and ゑ have katakana forms too (ヰ, ヱ), so these cases keep them
            ' instead of leaving them in hiragana.
            Case "ゐ"
                PJPJ = "ヰ"
            Case "ぎ"
                PJPJ = "ギ"
            Case "じ"
                PJPJ = "ジ"
            Case "ぢ"
                PJPJ = "ヂ"
            Case "び"
                PJPJ = "ビ"
            Case "ぴ"
                PJPJ = "ピ"
                '↑↓
            Case "う"
                PJPJ = "ウ"
            Case "ぅ"
                PJPJ = "ゥ"
            Case "く"
                PJPJ = "ク"
            Case "す"
                PJPJ = "ス"
            Case "つ"
                PJPJ = "ツ"
            Case "っ"
                PJPJ = "ッ"
            Case "ぬ"
                PJPJ = "ヌ"
            Case "ふ"
                PJPJ = "フ"
            Case "む"
                PJPJ = "ム"
            Case "ゆ"
                PJPJ = "ユ"
            Case "ゅ"
                PJPJ = "ュ"
            Case "る"
                PJPJ = "ル"
            Case "ヴ"
                PJPJ = "ヴ"
            Case "ぐ"
                PJPJ = "グ"
            Case "ず"
                PJPJ = "ズ"
            Case "づ"
                PJPJ = "ヅ"
            Case "ぶ"
                PJPJ = "ブ"
            Case "ぷ"
                PJPJ = "プ"
                '↑↓
            Case "え"
                PJPJ = "エ"
            Case "ぇ"
                PJPJ = "ェ"
            Case "け"
                PJPJ = "ケ"
            Case "ヶ"
                PJPJ = "ヶ"
            Case "せ"
                PJPJ = "セ"
            Case "て"
                PJPJ = "テ"
            Case "ね"
                PJPJ = "ネ"
            Case "へ"
                PJPJ = "ヘ"
            Case "め"
                PJPJ = "メ"
            Case "れ"
                PJPJ = "レ"
            Case "ゑ"
                PJPJ = "ヱ"
            Case "げ"
                PJPJ = "ゲ"
            Case "ぜ"
                PJPJ = "ゼ"
            Case "で"
                PJPJ = "デ"
            Case "べ"
                PJPJ = "ベ"
            Case "ぺ"
                PJPJ = "ペ"
                '↑↓
            Case "お"
                PJPJ = "オ"
            Case "ぉ"
                PJPJ = "ォ"
            Case "こ"
                PJPJ = "コ"
            Case "そ"
                PJPJ = "ソ"
            Case "と"
                PJPJ = "ト"
            Case "の"
                PJPJ = "ノ"
            Case "ほ"
                PJPJ = "ホ"
            Case "も"
                PJPJ = "モ"
            Case "よ"
                PJPJ = "ヨ"
            Case "ょ"
                PJPJ = "ョ"
            Case "ろ"
                PJPJ = "ロ"
            Case "を"
                PJPJ = "ヲ"
            Case "ご"
                PJPJ = "ゴ"
            Case "ぞ"
                PJPJ = "ゾ"
            Case "ど"
                PJPJ = "ド"
            Case "ぼ"
                PJPJ = "ボ"
            Case "ぽ"
                PJPJ = "ポ"
            Case "ん"
                PJPJ = "ン"
            ' The separate voicing marks and the long-vowel mark ー are shared by both scripts, so
            ' they map to themselves.
            Case "゛"
                PJPJ = "゛"
            Case "゜"
                PJPJ = "゜"
            ' The hiragana repeat marks ゝ and ゞ become their katakana forms ヽ and ヾ. Left
            ' unchanged, a converted word would mix the two scripts.
            Case "ゝ"
                PJPJ = "ヽ"
            Case "ゞ"
                PJPJ = "ヾ"
            Case "ー"
                PJPJ = "ー"
            ' Any other input, such as kanji, Latin letters, digits, punctuation or an empty
            ' string, comes back as it is. A whole-string conversion built on this therefore
            ' changes only the listed kana.
            Case Else
                PJPJ = str
        End Select
    End Sub
#End Region

#Region "单个字符平假转换（查表法）"
    ''' <summary>
    ''' Does the reverse of Base_Kana_To_Katakana and also writes into PJPJ. A caller that wants
    ''' both forms of one character must copy PJPJ after the first call, because the second call
    ''' overwrites it. For example, "ガ" gives "が".
    ''' </summary>
    Public Sub Base_Kana_To_Hiragana(ByVal str As String)
        'カタカナ→ひらがな
        Select Case str
            Case "ア"
                PJPJ = "あ"
            Case "ァ"
                PJPJ = "ぁ"
            Case "カ"
                PJPJ = "か"
            Case "ヵ"
                PJPJ = "ヵ"
            Case "サ"
                PJPJ = "さ"
            Case "タ"
                PJPJ = "た"
            Case "ナ"
                PJPJ = "な"
            Case "ハ"
                PJPJ = "は"
            Case "マ"
                PJPJ = "ま"
            Case "ヤ"
                PJPJ = "や"
            Case "ャ"
                PJPJ = "ゃ"
            Case "ラ"
                PJPJ = "ら"
            Case "ワ"
                PJPJ = "わ"
            Case "ヮ"
                PJPJ = "ゎ"
            Case "ガ"
                PJPJ = "が"
            Case "ザ"
                PJPJ = "ざ"
            Case "ダ"
                PJPJ = "だ"
            Case "バ"
                PJPJ = "ば"
            Case "パ"
                PJPJ = "ぱ"
                '↓↑
            Case "イ"
                PJPJ = "い"
            Case "ィ"
                PJPJ = "ぃ"
            Case "キ"
                PJPJ = "き"
            Case "シ"
                PJPJ = "し"
            Case "チ"
                PJPJ = "ち"
            Case "ニ"
                PJPJ = "に"
            Case "ヒ"
                PJPJ = "ひ"
            Case "ミ"
                PJPJ = "み"
            Case "リ"
                PJPJ = "り"
            Case "ヰ"
                PJPJ = "ゐ"
            Case "ギ"
                PJPJ = "ぎ"
            Case "ジ"
                PJPJ = "じ"
            Case "ヂ"
                PJPJ = "ぢ"
            Case "ビ"
                PJPJ = "び"
            Case "ピ"
                PJPJ = "ぴ"
                '↓↑
            Case "ウ"
                PJPJ = "う"
            Case "ゥ"
                PJPJ = "ぅ"
            Case "ク"
                PJPJ = "く"
            Case "ス"
                PJPJ = "す"
            Case "ツ"
                PJPJ = "つ"
            Case "ッ"
                PJPJ = "っ"
            Case "ヌ"
                PJPJ = "ぬ"
            Case "フ"
                PJPJ = "ふ"
            Case "ム"
                PJPJ = "む"
            Case "ユ"
                PJPJ = "ゆ"
            Case "ュ"
                PJPJ = "ゅ"
            Case "ル"
                PJPJ = "る"
            ' ヴ maps to itself, so it stays katakana here. ヵ and ヶ are treated the same way.
            Case "ヴ"
                PJPJ = "ヴ"
            Case "グ"
                PJPJ = "ぐ"
            Case "ズ"
                PJPJ = "ず"
            Case "ヅ"
                PJPJ = "づ"
            Case "ブ"
                PJPJ = "ぶ"
            Case "プ"
                PJPJ = "ぷ"
                '↓
            Case "エ"
                PJPJ = "え"
            Case "ェ"
                PJPJ = "ぇ"
            Case "ケ"
                PJPJ = "け"
            Case "ヶ"
                PJPJ = "ヶ"
            Case "セ"
                PJPJ = "せ"
            Case "テ"
                PJPJ = "て"
            Case "ネ"
                PJPJ = "ね"
            Case "ヘ"
                PJPJ = "へ"
            Case "メ"
                PJPJ = "め"
            Case "レ"
                PJPJ = "れ"
            Case "ヱ"
                PJPJ = "ゑ"
            Case "ゲ"
                PJPJ = "げ"
            Case "ゼ"
                PJPJ = "ぜ"
            Case "デ"
                PJPJ = "で"
            Case "ベ"
                PJPJ = "べ"
            Case "ペ"
                PJPJ = "ぺ"
                '下
            Case "オ"
                PJPJ = "お"
            Case "ォ"
                PJPJ = "ぉ"
            Case "コ"
                PJPJ = "こ"
            Case "ソ"
                PJPJ = "そ"
            Case "ト"
                PJPJ = "と"
            Case "ノ"
                PJPJ = "の"
            Case "ホ"
                PJPJ = "ほ"
            Case "モ"
                PJPJ = "も"
            Case "ヨ"
                PJPJ = "よ"
            Case "ョ"
                PJPJ = "ょ"
            Case "ロ"
                PJPJ = "ろ"
            Case "ヲ"
                PJPJ = "を"
            Case "ゴ"
                PJPJ = "ご"
            Case "ゾ"
                PJPJ = "ぞ"
            Case "ド"
                PJPJ = "ど"
            Case "ボ"
                PJPJ = "ぼ"
            Case "ポ"
                PJPJ = "ぽ"
            Case "ン"
                PJPJ = "ん"
            Case "゛"
                PJPJ = "゛"
            Case "゜"
                PJPJ = "゜"
            ' The katakana repeat marks become their hiragana forms, the reverse of the mapping in
            ' the other table.
            Case "ヽ"
                PJPJ = "ゝ"
            Case "ヾ"
                PJPJ = "ゞ"
            Case "ー"
                PJPJ = "ー"
            ' Characters that are not in the table pass through unchanged, as in the other table.
            ' An already-hiragana "あ" therefore stays "あ".
            Case Else
                PJPJ = str
        End Select
    End Sub
#End Region

End Module
