''' <summary>
''' Finds the form of a character plus its reading in "(...)" that fits the text around a bracketed
''' word, using fixed tables of entries for each character. AutoPhAlValue strips the bracketed
''' groups from strMain to get the base text and passes it to Base_PhAlFixedFormat. That call loads
''' the character's entries into the shared strFF array and sets uFFflag to say whether a table
''' exists. AutoPhAlValue then looks for an entry whose text after ")" matches the start of strSub,
''' and next for one whose text before the character matches the end of strFront. It returns the
''' matched part, such as "愛(いと)", or "" when nothing fits.
''' </summary>
Module modDataFixed

    ''' <summary>
    ''' Holds the entries for the last text passed to Base_PhAlFixedFormat: optional leading text,
    ''' the character, a reading in "(...)" and optional trailing text. It stays Nothing until that
    ''' method first runs, so AutoPhAlValue calls it before reading this array.
    ''' </summary>
    Public strFF As Array
    ''' <summary>
    ''' True when the last text given to Base_PhAlFixedFormat had no table; strFF then holds only
    ''' that text, and AutoPhAlValue returns "" without searching.
    ''' </summary>
    Public uFFflag As Boolean

    ''' <summary>
    ''' Returns "" unless strMain passes the bracket test, its base text is a table key, and one of
    ''' the two searches matches. Both searches write to the same str, so the second can replace
    ''' what the first found.
    ''' </summary>
    Public Function AutoPhAlValue(ByVal strMain As String, ByVal strSub As String, ByVal strFront As String) As String
        Dim i As Integer
        Dim ii As Integer

        Dim str As String = ""
        Dim tmp As String

        tmp = strMain
        ' InStr gives 0 when a character is absent, so this holds when the first "(" comes before
        ' the first ")", or when there is a ")" and no "(". Text with neither, with only "(", or
        ' with ")" first skips straight to returning "".
        If InStr(tmp, "(") < InStr(tmp, ")") Then
            ' Drops every "(...)" group so that only the base text is left. For example, "愛(あい)"
            ' becomes "愛". A ")" with no "(" before it stays. The result must be exactly one table
            ' key, or the lookup finds nothing.
            Do While InStr(tmp, "(") <> 0 AndAlso InStr(InStr(tmp, "("), tmp, ")") <> 0
                ' Keeps the text before "(" and the text after the first ")" that follows it;
                ' because the search starts at the "(", a stray ")" earlier in the text is not
                ' taken as the close.
                tmp = Left(tmp, InStr(tmp, "(") - 1) & Mid(tmp, InStr(InStr(tmp, "("), tmp, ")") + ")".Length)
                ' Lets pending window messages be handled once per removed group.
                System.Windows.Forms.Application.DoEvents()
            Loop

            ' A "(" with no ")" after it ends the loop above, and everything from it on is cut off
            ' here. When that "(" is the first character, i is 1 and tmp stays as it is.
            i = InStr(tmp, "(")
            If i > 1 Then tmp = tmp.Remove(i - 1)

            ' Fills strFF and uFFflag for tmp; only a single character that is one of the Case
            ' keys gives a table.
            Base_PhAlFixedFormat(tmp)
            If uFFflag = False Then
                ' Tries the longest leading part of strSub first, dropping one character per pass.
                ' For strSub "しいな" under "愛", "しいな" matches nothing, then "しい" equals the tail of
                ' "愛(いと)しい", so str becomes "愛(いと)". Entries such as "あの頃(ごろ)" have nothing after
                ' ")" and never match here, and an empty strSub skips this search.
                For i = strSub.Length To 1 Step -1
                    For ii = 0 To strFF.Length - 1
                        Dim iii As Integer
                        iii = InStr(strFF.GetValue(ii).ToString, ")")
                        ' The test is exact equality, so among tails of the same length the first
                        ' entry in array order wins. With "まれ" under "生", "生(う)まれ" comes before
                        ' "生(うま)れ" and gives "生(う)".
                        If (Mid(strFF.GetValue(ii).ToString, iii + 1)) = (Left(strSub, i)) Then
                            str = Left(strFF.GetValue(ii).ToString, iii)
                            Exit For
                        End If
                    Next

                    ' Keeps the longest match; a later, shorter pass could otherwise overwrite
                    ' str.
                    If str <> "" Then Exit For
                Next
                ' Compares ever longer endings of strFront, from its last character back to the
                ' whole string, with the text in front of the character in each entry. If the
                ' first search already set str, the check below exits after this first pass, so
                ' only the last character of strFront is tried, and a match there still replaces
                ' that result.
                For i = strFront.Length To 1 Step -1
                    For ii = 0 To strFF.Length - 1
                        Dim iii As Integer
                        Dim iiii As Integer
                        iii = InStr(strFF.GetValue(ii).ToString, "(")
                        ' Since tmp is one character, iii - tmp.Length - 1 is the length of the
                        ' leading text: for "あの頃(ごろ)", iii = 4 and Left takes 2 characters, "あの".
                        ' Entries that start with the character give length 0, an empty string
                        ' that no non-empty ending equals.
                        If Mid(strFront, i) = Left(strFF.GetValue(ii).ToString, iii - tmp.Length - 1) Then
                            iiii = InStr(strFF.GetValue(ii).ToString, ")")
                            ' The start, iii - tmp.Length, is the character's position. For
                            ' "あの頃(ごろ)", iiii = 7, so Mid(entry, 3, 5) gives "頃(ごろ)".
                            str = Mid(strFF.GetValue(ii).ToString, iii - tmp.Length, iiii - tmp.Length - 1)
                            Exit For
                        End If
                    Next

                    If str <> "" Then Exit For
                Next
            Else
                ' The base text has no table, so neither search runs.
                str = ""
            End If
        End If

        Return str
    End Function

    ''' <summary>
    ''' Maps one string to its fixed list of entries by exact match; a longer string or any other
    ''' character falls to Case Else. Each call first resets uFFflag and then replaces strFF, so the
    ''' latest call decides what AutoPhAlValue searches.
    ''' </summary>
    Public Sub Base_PhAlFixedFormat(ByVal str As String)
        uFFflag = False

        Select Case str
            Case "愛"
                strFF = New String() {"愛(あい)く", "愛(いと)しい", "愛(いと)しさ", "愛(いと)しく", "愛(いと)おし", _
                                      "愛(め)でる", "愛(め)だし", "愛(め)づ", "愛(め)でやぐ", "愛(うつく)しぶ", "愛(かな)しみ"}
            Case "抱"
                strFF = New String() {"抱(だ)き", "抱(かか)え", "抱(かか)ゆ"}
            Case "別"
                strFF = New String() {"別(べつ)に", "別(べ)して", "別(わ)いて", "別(わ)き", "別(わ)く", _
                                      "別(わ)け", "別(わか)る", "別(わか)れ", "別(わか)ち", "別(わか)つ", "別(わか)さ"}
            Case "歩"
                strFF = New String() {"歩(あゆ)み", "歩(あゆ)む"}
            Case "遅"
                strFF = New String() {"遅(おく)れ", "遅(おく)る", "遅(おく)ら", "遅(おく)な", "遅(おそ)く", "遅(おそ)い", "遅(おそ)し", "遅(おそ)す"}
            Case "出"
                strFF = New String() {"出(で)き", "出(で)る", "出(で)しゃば", "出(だ)し", "出(だ)せ", "出(だ)そう", "出(だ)す"}
            Case "調"
                strFF = New String() {"調(しら)べ", "調(ととの)う", "調(ととの)え"}
            Case "東"
                strFF = New String() {"東(ひがし)へ"}
            Case "凍"
                strFF = New String() {"凍(こお)ら", "凍(こお)り", "凍(こお)る", "凍(こご)え", "凍(い)て", "凍(い)つ", "凍(し)み", "凍(し)む"}
            Case "動"
                strFF = New String() {"動(どう)じ", "動(どう)す", "動(うご)か", "動(うご)き", "動(うご)く", "動(やや)とも"}
            Case "堕"
                strFF = New String() {"堕(だ)す", "堕(お)ち", "堕(お)つ"}
            Case "訪"
                strFF = New String() {"訪(たず)ね", "訪(おとず)れ", "訪(おとず)る"}
            Case "光"
                strFF = New String() {"光(ひか)り", "光(ひか)る"}
            Case "過"
                strFF = New String() {"過(あやま)ち", "過(あやま)つ", "過(す)ぎ", "過(す)ぐ", "過(す)ご"}
            Case "何"
                strFF = New String() {"何(なん)だ", "何(なん)で", "何(なん)ぞ", "何(なに)か", "何(ど)れ", "何(な)に"}
            Case "紅"
                strFF = New String() {"紅(べに)や", "紅(くれない)の", "紅(あか)い", "紅(あか)し"}
            Case "後"
                strFF = New String() {"後(うし)ろ", "後(うしろ)む", "後(うしろ)め", "後(おく)れ", "後(ご)して", "後(あと)に"}
            Case "滑"
                strFF = New String() {"滑(すべ)り", "滑(すべ)る", "滑(すべ)やか", "滑(のめ)くる"}
            Case "悔"
                strFF = New String() {"悔(くや)し", "悔(く)い", "悔(く)や", "悔(く)る"}
            Case "恵"
                strFF = New String() {"恵(めぐみ)の", "恵(めぐ)み", "恵(めぐ)む", "恵(めぐ)まれる"}
            Case "混"
                strFF = New String() {"混(ま)し", "混(ま)ざる", "混(まじ)り", "混(こ)み", "混(こ)む", "混(ひたた)く"}
            Case "急"
                strFF = New String() {"急(いそ)ぎ", "急(いそ)が", "急(いそ)ぐ", "急(いそ)めく", "急(いそ)い", "急(せ)か", "急(せ)く"}
            Case "集"
                strFF = New String() {"集(つど)い", "集(つど)う", "集(すだ)く", "集(あつ)まる", "集(あつ)める", "集(あつ)む"}
            Case "記"
                strFF = New String() {"記(しる)し"}
            Case "剣"
                strFF = New String() {"剣(けん)を"}
            Case "降"
                strFF = New String() {"降(ふ)り", "降(ふ)ら", "降(くだ)ち", "降(くだ)つ", "降(お)りる", "降(お)りた"}
            Case "交"
                strFF = New String() {"交(かわ)した", "交(か)わし", "交(か)い", "交(か)う", "交(まじ)える", "交(まじ)り", "交(まじ)わり", "交(まじ)わる", "交(ま)ざる", "交(ま)じる", "交(ま)ぜ"}
            Case "焦"
                strFF = New String() {"焦(こ)げ", "焦(こ)が", "焦(こ)ぐ", "焦(こが)れ", "焦(あせ)り", "焦(あせ)る", "焦(じ)れる"}
            Case "解"
                strFF = New String() {"解(わか)ら", "解(わか)れ", "解(わか)る", "解(わか)って", "解(ほど)ける", "解(と)かす", "解(と)き", "解(と)く", "解(と)け"}
            Case "決"
                strFF = New String() {"決(け)して", "決(き)まる", "決(き)め", "決(きま)り", "決(きま)る"}
            Case "覚"
                strFF = New String() {"覚(さ)め", "覚(さ)む", "覚(さ)める", "覚(さ)ます", "覚(さと)る", "覚(さと)り", "覚(おぼ)え", "覚(おぼ)しい", "覚(おぼ)ゆ", "覚(かく)す"}
            Case "開"
                strFF = New String() {"開(あ)かずの", "開(あ)けて", "開(あ)ける", "開(ひら)く", "開(ひら)き"}
            Case "考"
                strFF = New String() {"考(かんが)え"}
            Case "来"
                strFF = New String() {"来(こ)ない", "来(こ)ね", "来(こ)い", "来(きた)す", "来(き)し", "来(き)た", "来(く)る", "来(く)れば", "来(く)らく", "来(け)り"}
            Case "楽"
                ' "楽(らく)に" appears twice; because both searches stop at the first match, the
                ' second copy never decides a result.
                strFF = New String() {"楽(らく)に", "楽(らく)ちん", "楽(らく)に", "楽(たの)し"}
            Case "冷"
                strFF = New String() {"冷(つめ)た", "冷(ひ)や", "冷(ひ)え", "冷(ひや)か", "冷(ひや)し", "冷(ひや)ぞろ", "冷(さ)ま", "冷(さ)み", "冷(さ)め", "冷(さ)む"}
            Case "憐"
                strFF = New String() {"憐(あわ)れ"}
            Case "良"
                strFF = New String() {"良(よ)か", "良(よ)く", "良(よ)い", "良(よ)し", "良(い)いよ"}
            Case "淋"
                strFF = New String() {"淋(さび)し"}
            Case "落"
                strFF = New String() {"落(おと)し", "落(おと)す", "落(お)ち", "落(お)つ"}
            Case "冒"
                strFF = New String() {"冒(おか)し", "冒(おか)す"}
            Case "磨"
                strFF = New String() {"磨(す)り", "磨(す)れ", "磨(す)る", "磨(ど)ぐ", "磨(みが)く"}
            Case "漂"
                strFF = New String() {"漂(ただよ)う"}
            Case "迫"
                strFF = New String() {"迫(せま)り", "迫(せま)る", "迫(せ)む"}
            Case "凄"
                strFF = New String() {"凄(すご)い", "凄(すご)し", "凄(すご)み", "凄(すご)む", "凄(すさ)まじ"}
            Case "乾"
                strFF = New String() {"乾(かわ)く", "乾(かわ)いた"}
            Case "潜"
                strFF = New String() {"潜(もぐ)ら", "潜(もぐ)り", "潜(もぐ)る", "潜(かず)き", "潜(かず)く", "潜(ひそ)まる", "潜(ひそ)める"}
            Case "欠"
                strFF = New String() {"欠(か)け", "欠(か)く", "欠(か)かす", "欠(あく)ぶ", "欠(あく)び"}
            Case "切"
                strFF = New String() {"切(き)り", "切(き)れ", "切(き)ら", "切(き)る", "切(せつ)に", "切(せつ)な"}
            Case "傾"
                strFF = New String() {"傾(かし)げ", "傾(かし)ぐ", "傾(かたむ)け", "傾(かたむ)く", "傾(なだ)れ", "傾(なだ)り", "傾(なだ)る"}
            Case "頃"
                ' All three entries put text before the character and nothing after ")", so only
                ' the strFront search in AutoPhAlValue can match them.
                strFF = New String() {"あの頃(ごろ)", "その頃(ごろ)", "この頃(ごろ)"}
            Case "染"
                strFF = New String() {"染(し)み", "染(し)む", "染(そ)まる", "染(そ)め"}
            Case "惹"
                strFF = New String() {"惹(ひ)かれ"}
            Case "任"
                strFF = New String() {"任(まか)せ", "任(ま)け", "任(ま)く", "任(にん)する", "任(にん)じる"}
            Case "傷"
                strFF = New String() {"傷(いた)み", "傷(いた)む"}
            Case "上"
                strFF = New String() {"上(うえ)で", "上(うえ)の", "上(あ)がる", "上(あ)がり", "上(あ)がれ", "上(あ)げ", "上(のぼ)せ"}
            Case "射"
                strFF = New String() {"射(さ)し", "射(い)ゆ", "射(い)る", "射(いく)さ", "射(いく)い"}
            Case "生"
                strFF = New String() {"生(い)き", "生(い)け", "生(い)く", "生(い)かす", "生(は)え", "生(は)やす", "生(な)り", "生(な)る", "生(なま)し", "生(う)まれ", "生(うま)れ", "生(お)や", "生(しょう)じる"}
            Case "失"
                strFF = New String() {"失(うしな)い", "失(うしな)う", "失(うしな)っ", "失(うしな)わ", "失(う)せる", "失(う)さる", "失(う)す", "失(う)せ", "失(う)さ"}
            Case "食"
                strFF = New String() {"食(た)べ", "食(く)い", "食(く)う", "食(く)え", "食(く)ら", "食(く)わ", "食(は)み", "食(は)む", "食(しょく)する"}
            Case "束"
                strFF = New String() {"束(たば)ね", "束(たば)ぬ"}
            Case "数"
                strFF = New String() {"数(かず)だ", "数(かず)ま", "数(かず)な", "数(かぞ)え", "数(かぞ)へ"}
            Case "速"
                strFF = New String() {"速(はや)く", "速(はや)さ", "速(はや)し", "速(はや)い", "速(はや)め", "速(はや)む", "速(また)ぐ", "速(すみ)やか", "速(すむや)けし"}
            Case "逃"
                strFF = New String() {"逃(に)が", "逃(に)げ", "逃(に)ぐ", "逃(のが)さ", "逃(のが)す", "逃(のが)る", "逃(のが)れ"}
            Case "添"
                strFF = New String() {"添(そ)う", "添(そ)わ", "添(そ)え"}
            Case "通"
                strFF = New String() {"通(とお)り", "通(とお)る", "通(とお)れ", "通(とお)し", "通(かよ)い", "通(かよ)わす", "通(つう)じ"}
            Case "瞳"
                ' Mixes both kinds of entry: the first two match through strSub, the last two
                ' through strFront.
                strFF = New String() {"瞳(め)を", "瞳(ひとみ)は", "その瞳(ひとみ)", "この瞳(ひとみ)"}
            Case "吐"
                strFF = New String() {"吐(は)き", "吐(と)す", "吐(たぐ)る"}
            Case "微"
                strFF = New String() {"微(かす)か"}
            Case "温"
                strFF = New String() {"温(ぬく)もり", "温(ぬく)もる", "温(ぬく)し", "温(ぬく)い", "温(あたた)か", "温(あたた)け"}
            Case "汚"
                strFF = New String() {"汚(よご)れ", "汚(きたな)い"}
            Case "下"
                strFF = New String() {"下(した)で", "下(くだ)さ", "下(くだ)ら", "下(くだ)り", "下(くだ)し", "下(くだ)す", "下(さ)が", "下(さ)げ", "下(さ)ぐ", "下(げ)びる", "下(お)ろ"}
            Case "嫌"
                strFF = New String() {"嫌(いや)で", "嫌(いや)が", "嫌(いや)み", "嫌(いや)ら", "嫌(きら)い"}
            Case "現"
                strFF = New String() {"現(あら)わ", "現(あらわ)れ", "現(うつ)つ", "現(うつ)し", "現(げん)に"}
            Case "消"
                strFF = New String() {"消(け)さ", "消(け)せ", "消(け)し", "消(け)す", "消(け)つ", "消(き)え", "消(き)ゆ", "消(しょう)する"}
            Case "新"
                strFF = New String() {"新(あら)た", "新(あたら)し"}
            Case "行"
                strFF = New String() {"行(い)け", "行(い)て", "行(ゆ)き", "行(ゆ)かく", "行(おこな)う", "行(おこな)い"}
            Case "形"
                strFF = New String() {"形(かた)ち"}
            Case "朽"
                strFF = New String() {"朽(く)ち", "朽(く)つ"}
            Case "研"
                strFF = New String() {"研(と)ぎ", "研(と)ぐ", "研(みが)く"}
            Case "誘"
                strFF = New String() {"誘(いざな)われて", "誘(わかつ)る", "誘(さそ)い"}
            Case "与"
                strFF = New String() {"与(あた)え", "与(あずか)る", "与(くみ)する"}
            Case "再"
                strFF = New String() {"再(ふたた)び", "再(さ)い"}
            Case "在"
                strFF = New String() {"在(あ)る", "在(あ)り", "在(いま)す"}
            Case "早"
                strFF = New String() {"早(はや)く", "早(はや)い", "早(はや)さ", "早(はや)し", "早(はや)め", "早(はや)む", "早(はや)ま", "早(はや)り", "早(はや)る", "早(はよ)う"}
            Case "贈"
                strFF = New String() {"贈(おく)り", "贈(おく)る", "贈(おく)ろ", "贈(ぞう)す"}
            Case "占"
                strFF = New String() {"占(うらな)う", "占(うらな)い", "占(し)め", "占(し)む"}
            Case "直"
                strFF = New String() {"直(す)ぐ", "直(なお)り", "直(なお)る", "直(なお)し", "直(なお)す", "直(ただ)ちに", "直(ひた)と", "直(じき)に"}
            Case "止"
                strFF = New String() {"止(や)まない", "止(や)まぬ", "止(と)まる", "止(と)まら", "止(とど)め"}
            Case "指"
                strFF = New String() {"指(さ)す", "指(さ)し"}
            Case "致"
                strFF = New String() {"致(いた)し", "致(いた)す"}
            Case "重"
                strFF = New String() {"重(おも)さ", "重(おも)し", "重(おも)い", "重(おも)たい", "重(おも)く", "重(おも)み", "重(おも)り", "重(おも)る", "重(おも)やか", "重(おも)らか", "重(かさ)な", "重(かさ)ね", "重(かさ)ぬ"}
            Case "助"
                strFF = New String() {"助(たす)け", "助(たす)か", "助(たす)く"}
            Case "足"
                strFF = New String() {"足(た)ら", "足(た)り", "足(た)る", "足(た)し"}
            ' Keeps the input as the only entry and sets uFFflag, which tells AutoPhAlValue to
            ' return "" without reading strFF.
            Case Else
                strFF = New String() {str}
                uFFflag = True
        End Select

    End Sub

End Module
