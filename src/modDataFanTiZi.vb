''' <summary>
''' The kanji-correction table behind 修正日本汉字 and ≠. Lookup results are passed back through the
''' two public fields below, as in modDataCommon.
''' </summary>
Module modDataFanTiZi

    ''' <summary>
    ''' After any call this holds a String array: the Japanese kanji forms for the input, or the
    ''' input alone.
    ''' </summary>
    Public strTG As Array
    ''' <summary>
    ''' True means the input is neither a Chinese form of a common-use kanji nor such a kanji, and
    ''' strTG holds only the input itself.
    ''' </summary>
    Public uFTflag As Boolean

    ''' <summary>
    ''' Maps a simplified or traditional Chinese character to its Japanese kanji form or forms, in
    ''' the order of the kanji set; "发" gives {"発", "髪"}. A common-use kanji maps to itself with
    ''' uFTflag False, so converted text can be looked up again.
    ''' </summary>
    Public Sub Base_FanTiZi(ByVal str As String)
        ' Module-level fields keep their values between calls, so the flag is cleared first. Every
        ' matched branch below leaves it False, and only Case Else sets it True. Without this
        ' reset, looking up a mapped character right after an unmatched one would still report
        ' True from the earlier call.
        uFTflag = False
        ' The whole input string is tested against each Case in turn, from top to bottom, and the
        ' first Case holding an equal string wins. Matching is on the entire string, so input with
        ' a second character, a trailing space or a combining mark matches nothing here and ends
        ' in Case Else. Callers must pass exactly one character, or one surrogate pair, per call.
        Select Case str
            ' A Case with several keys matches when the input equals any one of them, so both 亞
            ' and 亚 yield {"亜"}. Each branch builds a new array, so a caller that edits strTG
            ' cannot change what later calls return. The mapping Cases run in the same sequence as
            ' the self-mapping list further down: 亜, 愛, 悪, 圧, 偉, 囲 appear in that order in both
            ' places.
            Case "亞", "亚"
                strTG = New String() {"亜"}
            ' One key is enough here because the other spelling, 愛, is the result itself and sits
            ' in the self-mapping Case near the end. Passing 愛 therefore yields {"愛"} with uFTflag
            ' False instead of falling through to Case Else.
            Case "爱"
                strTG = New String() {"愛"}
            Case "惡", "恶"
                strTG = New String() {"悪"}
            Case "壓", "压"
                strTG = New String() {"圧"}
            Case "伟"
                strTG = New String() {"偉"}
            Case "圍", "围"
                strTG = New String() {"囲"}
            Case "爲", "为"
                strTG = New String() {"為"}
            Case "异"
                strTG = New String() {"異"}
            Case "维"
                strTG = New String() {"維"}
            Case "纬"
                strTG = New String() {"緯"}
            Case "违"
                strTG = New String() {"違"}
            Case "遗"
                strTG = New String() {"遺"}
            Case "醫"
                strTG = New String() {"医"}
            Case "壹"
                strTG = New String() {"壱"}
            Case "稻"
                strTG = New String() {"稲"}
            Case "员"
                strTG = New String() {"員"}
            Case "饮"
                strTG = New String() {"飲"}
            Case "阴"
                strTG = New String() {"陰"}
            Case "隱", "隐"
                strTG = New String() {"隠"}
            Case "韵"
                strTG = New String() {"韻"}
            Case "涡"
                strTG = New String() {"渦"}
            Case "呗"
                strTG = New String() {"唄"}
            Case "运"
                strTG = New String() {"運"}
            ' 云 matches here before anything else, so it can only ever yield {"雲"}. No later Case
            ' can return 云 itself, and adding 云 to the self-mapping list would have no effect.
            Case "云"
                strTG = New String() {"雲"}
            Case "饵"
                strTG = New String() {"餌"}
            Case "營", "营"
                strTG = New String() {"営"}
            Case "榮", "荣"
                strTG = New String() {"栄"}
            Case "卫"
                strTG = New String() {"衛"}
            Case "咏"
                strTG = New String() {"詠"}
            Case "锐"
                strTG = New String() {"鋭"}
            Case "驛", "驿"
                strTG = New String() {"駅"}
            ' The key and the result differ only by a small stroke variant, yet they are separate
            ' code points. 悅 goes to 悦, and 悦 itself is matched by the self-mapping list. The same
            ' holds for pairs further down such as 溫/温, 稅/税, 內/内 and 沒/没. Edits must use the exact
            ' characters, not ones that merely look the same.
            Case "悅"
                strTG = New String() {"悦"}
            Case "谒"
                strTG = New String() {"謁"}
            Case "閱", "阅"
                strTG = New String() {"閲"}
            Case "圓", "圆"
                strTG = New String() {"円"}
            Case "园"
                strTG = New String() {"園"}
            ' Keys need not resemble each other or the result: both 菸 and 烟 yield {"煙"}. Looking
            ' up 煙 itself goes to the self-mapping list and returns only 煙, so the key that was
            ' converted cannot be recovered.
            Case "菸", "烟"
                strTG = New String() {"煙"}
            Case "緣", "缘"
                strTG = New String() {"縁"}
            Case "远"
                strTG = New String() {"遠"}
            Case "铅"
                strTG = New String() {"鉛"}
            Case "鹽", "盐"
                strTG = New String() {"塩"}
            Case "污"
                strTG = New String() {"汚"}
            ' 奧 maps to 奥. The two look alike, but only the second is in the self-mapping list, so
            ' text already converted by this table maps back to itself.
            Case "奧"
                strTG = New String() {"奥"}
            Case "應", "应"
                strTG = New String() {"応"}
            Case "橫"
                strTG = New String() {"横"}
            Case "歐"
                strTG = New String() {"欧"}
            Case "毆"
                strTG = New String() {"殴"}
            Case "黃"
                strTG = New String() {"黄"}
            Case "冈"
                strTG = New String() {"岡"}
            ' When a key has more than one candidate kanji, every candidate is returned. Here
            ' there are two, so strTG has length 2 and strTG(0) is 沖. A caller that reads only the
            ' first element will always pick 沖 and never 衝. A caller that wants every option must
            ' loop to the array's upper bound.
            Case "冲"
                strTG = New String() {"沖", "衝"}
            Case "亿"
                strTG = New String() {"億"}
            Case "忆"
                strTG = New String() {"憶"}
            Case "溫"
                strTG = New String() {"温"}
            Case "穩", "稳"
                strTG = New String() {"穏"}
            Case "假"
                strTG = New String() {"仮"}
            ' 價 and 价 both give {"価"}, and 価 in turn is in the self-mapping list. All three inputs
            ' therefore end with the same one-element array and uFTflag False.
            Case "價", "价"
                strTG = New String() {"価"}
            Case "祸"
                strTG = New String() {"禍"}
            ' 个 gives {"箇", "個"} with 箇 first. This follows the self-mapping list, where 箇 comes
            ' before 個. The order is fixed data written into the array literal, not a ranking
            ' computed at run time.
            Case "个"
                strTG = New String() {"箇", "個"}
            Case "华"
                strTG = New String() {"華"}
            Case "课"
                strTG = New String() {"課"}
            Case "货"
                strTG = New String() {"貨"}
            Case "过"
                strTG = New String() {"過"}
            ' Two different keys collapse to one result here. Because the mapping is many-to-one,
            ' the original key cannot be recovered from strTG.
            Case "畫", "划"
                strTG = New String() {"画"}
            Case "贺"
                strTG = New String() {"賀"}
            Case "饿"
                strTG = New String() {"餓"}
            Case "會"
                strTG = New String() {"会"}
            Case "块"
                strTG = New String() {"塊"}
            Case "壞", "坏"
                strTG = New String() {"壊"}
            Case "懷", "怀"
                strTG = New String() {"懐"}
            Case "繪", "绘"
                strTG = New String() {"絵"}
            ' 𫔭 lies outside the Basic Multilingual Plane, so in a .NET String it is a surrogate
            ' pair: two Char values with Length 2. It matches only when the caller passes both
            ' halves together. Text split Char by Char would hand in lone surrogates, and those
            ' fall to Case Else with uFTflag True.
            Case "开", "𫔭"
                strTG = New String() {"開"}
            Case "阶"
                strTG = New String() {"階"}
            Case "贝"
                strTG = New String() {"貝"}
            Case "盖"
                strTG = New String() {"蓋"}
            Case "该"
                strTG = New String() {"該"}
            Case "吓"
                strTG = New String() {"嚇"}
            Case "擴", "扩"
                strTG = New String() {"拡"}
            Case "殼", "壳"
                strTG = New String() {"殻"}
            ' 获 has two candidates, {"獲", "穫"}, in the same order as the self-mapping list.
            ' uFTflag stays False even though the choice between the two is left to the caller.
            Case "获"
                strTG = New String() {"獲", "穫"}
            Case "确"
                strTG = New String() {"確"}
            Case "覺", "觉"
                strTG = New String() {"覚"}
            Case "较"
                strTG = New String() {"較"}
            Case "阁"
                strTG = New String() {"閣"}
            Case "學"
                strTG = New String() {"学"}
            ' 嶽 yields 岳, and 岳 itself is in the self-mapping list. Both inputs end at the same
            ' one-element array {"岳"}.
            Case "嶽"
                strTG = New String() {"岳"}
            Case "樂", "乐"
                strTG = New String() {"楽"}
            Case "额"
                strTG = New String() {"額"}
            Case "颚"
                strTG = New String() {"顎"}
            Case "挂"
                strTG = New String() {"掛"}
            Case "渴"
                strTG = New String() {"渇"}
            Case "辖"
                strTG = New String() {"轄"}
            Case "镰"
                strTG = New String() {"鎌"}
            Case "勸", "劝"
                strTG = New String() {"勧"}
            Case "卷"
                strTG = New String() {"巻"}
            Case "唤"
                strTG = New String() {"喚"}
            Case "寬", "宽"
                strTG = New String() {"寛"}
            Case "惯"
                strTG = New String() {"慣"}
            Case "换"
                strTG = New String() {"換"}
            Case "歡", "欢"
                strTG = New String() {"歓"}
            Case "汉"
                strTG = New String() {"漢"}
            Case "环"
                strTG = New String() {"環"}
            Case "监"
                strTG = New String() {"監"}
            Case "简"
                strTG = New String() {"簡"}
            Case "缓"
                strTG = New String() {"緩"}
            ' The result need not share any part with the key: 罐 yields 缶. Lookups are purely
            ' table-driven and no rule derives one form from another, so supporting a new
            ' character always means adding it to a Case.
            Case "罐"
                strTG = New String() {"缶"}
            Case "舰"
                strTG = New String() {"艦"}
            Case "觀", "观"
                strTG = New String() {"観"}
            Case "贯"
                strTG = New String() {"貫"}
            Case "还"
                strTG = New String() {"還"}
            Case "鉴"
                strTG = New String() {"鑑"}
            Case "间"
                strTG = New String() {"間"}
            Case "闲"
                strTG = New String() {"閑"}
            Case "關", "关"
                strTG = New String() {"関"}
            Case "陷"
                strTG = New String() {"陥"}
            Case "韩"
                strTG = New String() {"韓"}
            Case "馆"
                strTG = New String() {"館"}
            Case "顽"
                strTG = New String() {"頑"}
            Case "顏", "颜"
                strTG = New String() {"顔"}
            ' One of these keys is a surrogate-pair character. It needs the full two-Char string
            ' to match; a single Char holding either half matches nothing.
            Case "愿", "𫖸"
                strTG = New String() {"願"}
            ' 几 yields 幾, the form the self-mapping list holds, so a second lookup of the output
            ' returns 幾 unchanged.
            Case "几"
                strTG = New String() {"幾"}
            Case "挥"
                strTG = New String() {"揮"}
            Case "弃"
                strTG = New String() {"棄"}
            Case "歸", "归"
                strTG = New String() {"帰"}
            Case "氣", "气"
                strTG = New String() {"気"}
            Case "纪"
                strTG = New String() {"紀"}
            Case "规"
                strTG = New String() {"規"}
            Case "记"
                strTG = New String() {"記"}
            Case "贵"
                strTG = New String() {"貴"}
            Case "轨"
                strTG = New String() {"軌"}
            Case "辉"
                strTG = New String() {"輝"}
            Case "饥"
                strTG = New String() {"飢"}
            Case "骑"
                strTG = New String() {"騎"}
            Case "龜", "龟"
                strTG = New String() {"亀"}
            Case "僞", "伪"
                strTG = New String() {"偽"}
            Case "仪"
                strTG = New String() {"儀"}
            Case "戲", "戏"
                strTG = New String() {"戯"}
            Case "拟"
                strTG = New String() {"擬"}
            Case "犧", "牺"
                strTG = New String() {"犠"}
            Case "义"
                strTG = New String() {"義"}
            Case "议"
                strTG = New String() {"議"}
            ' 吃 maps to 喫. This Case is tested before the self-mapping list, so a character placed
            ' both here and there would always take this branch, because Select Case stops at the
            ' first match.
            Case "吃"
                strTG = New String() {"喫"}
            Case "诘"
                strTG = New String() {"詰"}
            Case "卻"
                strTG = New String() {"却"}
            Case "腳"
                strTG = New String() {"脚"}
            Case "宫"
                strTG = New String() {"宮"}
            Case "穷"
                strTG = New String() {"窮"}
            Case "级"
                strTG = New String() {"級"}
            Case "纠"
                strTG = New String() {"糾"}
            Case "给"
                strTG = New String() {"給"}
            Case "舊"
                strTG = New String() {"旧"}
            Case "據"
                strTG = New String() {"拠"}
            Case "舉", "举"
                strTG = New String() {"挙"}
            Case "虛"
                strTG = New String() {"虚"}
            Case "许"
                strTG = New String() {"許"}
            Case "渔"
                strTG = New String() {"漁"}
            Case "鱼"
                strTG = New String() {"魚"}
            Case "竞"
                strTG = New String() {"競"}
            Case "协"
                strTG = New String() {"協"}
            Case "峽"
                strTG = New String() {"峡"}
            Case "强"
                strTG = New String() {"強"}
            Case "挾"
                strTG = New String() {"挟"}
            Case "桥"
                strTG = New String() {"橋"}
            Case "况"
                strTG = New String() {"況"}
            Case "狹"
                strTG = New String() {"狭"}
            Case "矫"
                strTG = New String() {"矯"}
            Case "胁"
                strTG = New String() {"脅"}
            Case "兴"
                strTG = New String() {"興"}
            Case "鄉", "乡"
                strTG = New String() {"郷"}
            Case "镜"
                strTG = New String() {"鏡"}
            Case "响"
                strTG = New String() {"響"}
            Case "惊"
                strTG = New String() {"驚"}
            Case "曉", "晓"
                strTG = New String() {"暁"}
            Case "业"
                strTG = New String() {"業"}
            Case "极"
                strTG = New String() {"極"}
            Case "仅"
                strTG = New String() {"僅"}
            Case "锦"
                strTG = New String() {"錦"}
            Case "紧"
                strTG = New String() {"緊"}
            Case "谨"
                strTG = New String() {"謹"}
            Case "银"
                strTG = New String() {"銀"}
            Case "區"
                strTG = New String() {"区"}
            Case "驅", "驱"
                strTG = New String() {"駆"}
            Case "驹"
                strTG = New String() {"駒"}
            Case "缲"
                strTG = New String() {"繰"}
            Case "勳", "勋"
                strTG = New String() {"勲"}
            Case "薰"
                strTG = New String() {"薫"}
            Case "训"
                strTG = New String() {"訓"}
            Case "羣"
                strTG = New String() {"群"}
            Case "军"
                strTG = New String() {"軍"}
            Case "倾"
                strTG = New String() {"傾"}
            Case "启"
                strTG = New String() {"啓"}
            Case "徑"
                strTG = New String() {"径"}
            Case "惠"
                strTG = New String() {"恵"}
            Case "庆"
                strTG = New String() {"慶"}
            Case "揭"
                strTG = New String() {"掲"}
            Case "溪"
                strTG = New String() {"渓"}
            Case "經", "经"
                strTG = New String() {"経"}
            Case "繼", "继"
                strTG = New String() {"継"}
            Case "莖"
                strTG = New String() {"茎"}
            Case "螢", "萤"
                strTG = New String() {"蛍"}
            Case "计"
                strTG = New String() {"計"}
            Case "诣"
                strTG = New String() {"詣"}
            Case "輕", "轻"
                strTG = New String() {"軽"}
            Case "雞", "鸡"
                strTG = New String() {"鶏"}
            Case "藝", "艺"
                strTG = New String() {"芸"}
            Case "鲸"
                strTG = New String() {"鯨"}
            Case "剧"
                strTG = New String() {"劇"}
            Case "擊", "击"
                strTG = New String() {"撃"}
            Case "杰"
                strTG = New String() {"傑"}
            ' 缺 yields {"欠"}. The table does no stroke or shape check of any kind; each branch is
            ' a literal equality test followed by a literal array.
            Case "缺"
                strTG = New String() {"欠"}
            Case "决"
                strTG = New String() {"決"}
            Case "洁"
                strTG = New String() {"潔"}
            Case "结"
                strTG = New String() {"結"}
            Case "儉", "俭"
                strTG = New String() {"倹"}
            Case "劍", "剑"
                strTG = New String() {"剣"}
            Case "圈"
                strTG = New String() {"圏"}
            Case "坚"
                strTG = New String() {"堅"}
            Case "宪"
                strTG = New String() {"憲"}
            Case "悬"
                strTG = New String() {"懸"}
            Case "檢", "检"
                strTG = New String() {"検"}
            Case "權", "权"
                strTG = New String() {"権"}
            Case "獻"
                strTG = New String() {"献"}
            Case "绢"
                strTG = New String() {"絹"}
            Case "縣", "县"
                strTG = New String() {"県"}
            Case "见"
                strTG = New String() {"見"}
            Case "谦"
                strTG = New String() {"謙"}
            Case "贤"
                strTG = New String() {"賢"}
            Case "轩"
                strTG = New String() {"軒"}
            Case "键"
                strTG = New String() {"鍵"}
            Case "險", "险"
                strTG = New String() {"険"}
            Case "顯", "显"
                strTG = New String() {"顕"}
            Case "驗", "验"
                strTG = New String() {"験"}
            Case "嚴", "严"
                strTG = New String() {"厳"}
            Case "减"
                strTG = New String() {"減"}
            Case "现"
                strTG = New String() {"現"}
            Case "库"
                strTG = New String() {"庫"}
            ' 戶 and 户 are distinct code points that share one result, 戸, which is also in the
            ' self-mapping list. All three inputs give {"戸"} with uFTflag False.
            Case "戶", "户"
                strTG = New String() {"戸"}
            Case "夸"
                strTG = New String() {"誇"}
            Case "顾"
                strTG = New String() {"顧"}
            Case "吳", "吴"
                strTG = New String() {"呉"}
            ' 禦 yields 御, and 御 is handled by the self-mapping Case. Converting the output a
            ' second time gives the same answer.
            Case "禦"
                strTG = New String() {"御"}
            Case "语"
                strTG = New String() {"語"}
            Case "误"
                strTG = New String() {"誤"}
            Case "护"
                strTG = New String() {"護"}
            Case "效"
                strTG = New String() {"効"}
            Case "廣", "广"
                strTG = New String() {"広"}
            Case "恆"
                strTG = New String() {"恒"}
            Case "构"
                strTG = New String() {"構"}
            Case "沟"
                strTG = New String() {"溝"}
            Case "红"
                strTG = New String() {"紅"}
            Case "绞"
                strTG = New String() {"絞"}
            Case "纲"
                strTG = New String() {"綱"}
            Case "讲"
                strTG = New String() {"講"}
            Case "贡"
                strTG = New String() {"貢"}
            Case "购"
                strTG = New String() {"購"}
            Case "鑛"
                strTG = New String() {"鉱"}
            Case "钢"
                strTG = New String() {"鋼"}
            Case "项"
                strTG = New String() {"項"}
            Case "刚"
                strTG = New String() {"剛"}
            Case "號"
                strTG = New String() {"号"}
            Case "國"
                strTG = New String() {"国"}
            Case "黑"
                strTG = New String() {"黒"}
            Case "狱"
                strTG = New String() {"獄"}
            Case "顷"
                strTG = New String() {"頃"}
            Case "垦"
                strTG = New String() {"墾"}
            Case "恳"
                strTG = New String() {"懇"}
            Case "绀"
                strTG = New String() {"紺"}
            Case "查"
                strTG = New String() {"査"}
            Case "诈"
                strTG = New String() {"詐"}
            Case "锁"
                strTG = New String() {"鎖"}
            Case "债"
                strTG = New String() {"債"}
            ' 纔 yields 才. A caller that converts text character by character and then feeds the
            ' output back in will hit the self-mapping list with 才 and keep it. That is what keeps
            ' repeated passes stable.
            Case "纔"
                strTG = New String() {"才"}
            Case "歲", "岁"
                strTG = New String() {"歳"}
            Case "濟", "济"
                strTG = New String() {"済"}
            Case "灾"
                strTG = New String() {"災"}
            Case "碎"
                strTG = New String() {"砕"}
            Case "齋", "斋"
                strTG = New String() {"斎"}
            Case "细"
                strTG = New String() {"細"}
            Case "载"
                strTG = New String() {"載"}
            Case "际"
                strTG = New String() {"際"}
            Case "劑", "剂"
                strTG = New String() {"剤"}
            Case "财"
                strTG = New String() {"財"}
            Case "栅"
                strTG = New String() {"柵"}
            Case "错"
                strTG = New String() {"錯"}
            Case "櫻", "樱"
                strTG = New String() {"桜"}
            Case "册"
                strTG = New String() {"冊"}
            Case "杀"
                strTG = New String() {"殺"}
            Case "雜", "杂"
                strTG = New String() {"雑"}
            Case "伞"
                strTG = New String() {"傘"}
            Case "參"
                strTG = New String() {"参"}
            Case "慘"
                strTG = New String() {"惨"}
            Case "棧", "栈"
                strTG = New String() {"桟"}
            Case "產", "产"
                strTG = New String() {"産"}
            Case "蠶"
                strTG = New String() {"蚕"}
            Case "贊", "赞"
                strTG = New String() {"賛"}
            Case "斩"
                strTG = New String() {"斬"}
            Case "暂"
                strTG = New String() {"暫"}
            Case "殘"
                strTG = New String() {"残"}
            Case "师"
                strTG = New String() {"師"}
            Case "絲", "丝"
                strTG = New String() {"糸"}
            Case "纸"
                strTG = New String() {"紙"}
            Case "视"
                strTG = New String() {"視"}
            Case "词"
                strTG = New String() {"詞"}
            Case "诗"
                strTG = New String() {"詩"}
            Case "试"
                strTG = New String() {"試"}
            ' Both keys give {"諮"}. Because 咨 matches here first, it can never come back unchanged
            ' with uFTflag False, and any later Case for it would be unreachable.
            Case "咨", "谘"
                strTG = New String() {"諮"}
            Case "资"
                strTG = New String() {"資"}
            Case "赐"
                strTG = New String() {"賜"}
            Case "饲"
                strTG = New String() {"飼"}
            Case "齒", "齿"
                strTG = New String() {"歯"}
            Case "兒", "儿"
                strTG = New String() {"児"}
            Case "时"
                strTG = New String() {"時"}
            Case "玺"
                strTG = New String() {"璽"}
            Case "辭"
                strTG = New String() {"辞"}
            Case "识"
                strTG = New String() {"識"}
            Case "轴"
                strTG = New String() {"軸"}
            Case "执"
                strTG = New String() {"執"}
            Case "溼"
                strTG = New String() {"湿"}
            Case "质"
                strTG = New String() {"質"}
            Case "實", "实"
                strTG = New String() {"実"}
            ' 舍 gives {"舎", "捨"}. The first result looks close to the key but is a separate code
            ' point, and both results are in the self-mapping list, so either one passed back
            ' returns itself.
            Case "舍"
                strTG = New String() {"舎", "捨"}
            Case "寫"
                strTG = New String() {"写"}
            Case "谢"
                strTG = New String() {"謝"}
            Case "车"
                strTG = New String() {"車"}
            Case "釋", "释"
                strTG = New String() {"釈"}
            Case "种"
                strTG = New String() {"種"}
            Case "肿"
                strTG = New String() {"腫"}
            Case "咒"
                strTG = New String() {"呪"}
            Case "壽"
                strTG = New String() {"寿"}
            Case "树"
                strTG = New String() {"樹"}
            Case "收"
                strTG = New String() {"収"}
            Case "终"
                strTG = New String() {"終"}
            Case "习"
                strTG = New String() {"習"}
            Case "众"
                strTG = New String() {"衆"}
            Case "袭"
                strTG = New String() {"襲"}
            ' 丑 yields only 醜. Since the whole string is compared, a string holding 丑 next to any
            ' other character misses this Case entirely.
            Case "丑"
                strTG = New String() {"醜"}
            Case "從", "从"
                strTG = New String() {"従"}
            Case "澀", "涩"
                strTG = New String() {"渋"}
            Case "獸", "兽"
                strTG = New String() {"獣"}
            Case "縱", "纵"
                strTG = New String() {"縦"}
            Case "铳"
                strTG = New String() {"銃"}
            Case "缩"
                strTG = New String() {"縮"}
            Case "肅", "肃"
                strTG = New String() {"粛"}
            Case "术"
                strTG = New String() {"術"}
            Case "润"
                strTG = New String() {"潤"}
            Case "纯"
                strTG = New String() {"純"}
            Case "顺"
                strTG = New String() {"順"}
            Case "處", "处"
                strTG = New String() {"処"}
            ' 緖 and 緒 differ by a single component. The result 緒 is the form the self-mapping list
            ' holds, so both end at {"緒"}.
            Case "緖"
                strTG = New String() {"緒"}
            Case "书"
                strTG = New String() {"書"}
            Case "诸"
                strTG = New String() {"諸"}
            Case "敘"
                strTG = New String() {"叙"}
            Case "伤"
                strTG = New String() {"傷"}
            Case "偿"
                strTG = New String() {"償"}
            Case "胜"
                strTG = New String() {"勝"}
            Case "奬", "奖"
                strTG = New String() {"奨"}
            Case "將"
                strTG = New String() {"将"}
            Case "牀"
                strTG = New String() {"床"}
            Case "涉"
                strTG = New String() {"渉"}
            Case "燒", "烧"
                strTG = New String() {"焼"}
            Case "稱"
                strTG = New String() {"称"}
            Case "妝", "妆"
                strTG = New String() {"粧"}
            Case "绍"
                strTG = New String() {"紹"}
            Case "讼"
                strTG = New String() {"訟"}
            Case "證", "证"
                strTG = New String() {"証"}
            Case "诏"
                strTG = New String() {"詔"}
            Case "详"
                strTG = New String() {"詳"}
            Case "赏"
                strTG = New String() {"賞"}
            Case "钟"
                strTG = New String() {"鐘"}
            Case "乘"
                strTG = New String() {"乗"}
            Case "剩"
                strTG = New String() {"剰"}
            Case "场"
                strTG = New String() {"場"}
            Case "壤"
                strTG = New String() {"壌"}
            Case "孃"
                strTG = New String() {"嬢"}
            Case "條"
                strTG = New String() {"条"}
            Case "淨", "净"
                strTG = New String() {"浄"}
            Case "狀"
                strTG = New String() {"状"}
            Case "疊", "叠"
                strTG = New String() {"畳"}
            Case "讓", "让"
                strTG = New String() {"譲"}
            Case "釀", "酿"
                strTG = New String() {"醸"}
            Case "锭"
                strTG = New String() {"錠"}
            Case "囑"
                strTG = New String() {"嘱"}
            Case "饰"
                strTG = New String() {"飾"}
            Case "织"
                strTG = New String() {"織"}
            Case "职"
                strTG = New String() {"職"}
            Case "觸"
                strTG = New String() {"触"}
            Case "脣"
                strTG = New String() {"唇"}
            Case "寢"
                strTG = New String() {"寝"}
            Case "审"
                strTG = New String() {"審"}
            Case "绅"
                strTG = New String() {"紳"}
            Case "亲"
                strTG = New String() {"親"}
            Case "诊"
                strTG = New String() {"診"}
            Case "进"
                strTG = New String() {"進"}
            Case "针"
                strTG = New String() {"針"}
            Case "寻"
                strTG = New String() {"尋"}
            Case "盡"
                strTG = New String() {"尽"}
            Case "肾"
                strTG = New String() {"腎"}
            Case "阵"
                strTG = New String() {"陣"}
            Case "须"
                strTG = New String() {"須"}
            Case "圖", "图"
                strTG = New String() {"図"}
            Case "帅"
                strTG = New String() {"帥"}
            Case "粹"
                strTG = New String() {"粋"}
            Case "醉"
                strTG = New String() {"酔"}
            Case "隨"
                strTG = New String() {"随"}
            Case "髓"
                strTG = New String() {"髄"}
            Case "數"
                strTG = New String() {"数"}
            Case "樞"
                strTG = New String() {"枢"}
            Case "瀨", "濑"
                strTG = New String() {"瀬"}
            Case "亩"
                strTG = New String() {"畝"}
            Case "势"
                strTG = New String() {"勢"}
            Case "圣"
                strTG = New String() {"聖"}
            Case "聲"
                strTG = New String() {"声"}
            Case "诚"
                strTG = New String() {"誠"}
            Case "请"
                strTG = New String() {"請"}
            Case "靜"
                strTG = New String() {"静"}
            Case "齊", "齐"
                strTG = New String() {"斉"}
            Case "稅"
                strTG = New String() {"税"}
            ' 只 yields only 隻. This branch comes first, so passing 只 can never return 只 itself,
            ' whatever is added lower down.
            Case "只"
                strTG = New String() {"隻"}
            Case "积"
                strTG = New String() {"積"}
            Case "绩"
                strTG = New String() {"績"}
            Case "责"
                strTG = New String() {"責"}
            Case "迹"
                strTG = New String() {"跡"}
            Case "攝", "摄"
                strTG = New String() {"摂"}
            Case "设"
                strTG = New String() {"設"}
            Case "竊"
                strTG = New String() {"窃"}
            Case "节"
                strTG = New String() {"節"}
            Case "說", "说"
                strTG = New String() {"説"}
            Case "絕", "绝"
                strTG = New String() {"絶"}
            Case "專", "专"
                strTG = New String() {"専"}
            ' Three keys give {"戦"}, one of them a surrogate pair. A Case may hold any number of
            ' keys, and adding another spelling only means appending it to this comma list.
            Case "戰", "战", "𢧐"
                strTG = New String() {"戦"}
            Case "淺"
                strTG = New String() {"浅"}
            Case "潛"
                strTG = New String() {"潜"}
            ' Both 线 and 缐 give {"線"}. A character should appear in at most one Case, since a
            ' second occurrence further down would never be reached.
            Case "线", "缐"
                strTG = New String() {"線"}
            Case "纖", "纤"
                strTG = New String() {"繊"}
            Case "羡"
                strTG = New String() {"羨"}
            Case "荐"
                strTG = New String() {"薦"}
            Case "诠"
                strTG = New String() {"詮"}
            Case "踐"
                strTG = New String() {"践"}
            Case "选"
                strTG = New String() {"選"}
            Case "迁"
                strTG = New String() {"遷"}
            Case "錢", "钱"
                strTG = New String() {"銭"}
            Case "鲜"
                strTG = New String() {"鮮"}
            Case "渐"
                strTG = New String() {"漸"}
            Case "禪"
                strTG = New String() {"禅"}
            Case "缮"
                strTG = New String() {"繕"}
            ' 曾 yields 曽, a different code point from the key; only 曽 is returned unchanged by the
            ' self-mapping list.
            Case "曾"
                strTG = New String() {"曽"}
            Case "础"
                strTG = New String() {"礎"}
            Case "组"
                strTG = New String() {"組"}
            Case "诉"
                strTG = New String() {"訴"}
            Case "溯"
                strTG = New String() {"遡"}
            Case "创"
                strTG = New String() {"創"}
            Case "雙"
                strTG = New String() {"双"}
            Case "仓"
                strTG = New String() {"倉"}
            Case "丧"
                strTG = New String() {"喪"}
            Case "壯"
                strTG = New String() {"壮"}
            Case "层"
                strTG = New String() {"層"}
            Case "搜"
                strTG = New String() {"捜"}
            Case "扫"
                strTG = New String() {"掃"}
            Case "插"
                strTG = New String() {"挿"}
            Case "巢"
                strTG = New String() {"巣"}
            Case "爭"
                strTG = New String() {"争"}
            Case "瘦"
                strTG = New String() {"痩"}
            Case "總", "总"
                strTG = New String() {"総"}
            Case "莊", "庄"
                strTG = New String() {"荘"}
            Case "裝"
                strTG = New String() {"装"}
            Case "騷", "骚"
                strTG = New String() {"騒"}
            Case "增"
                strTG = New String() {"増"}
            Case "臟", "脏"
                strTG = New String() {"臓"}
            Case "藏"
                strTG = New String() {"蔵"}
            Case "赠"
                strTG = New String() {"贈"}
            Case "侧"
                strTG = New String() {"側"}
            Case "则"
                strTG = New String() {"則"}
            Case "测"
                strTG = New String() {"測"}
            Case "屬"
                strTG = New String() {"属"}
            Case "贼"
                strTG = New String() {"賊"}
            Case "續", "续"
                strTG = New String() {"続"}
            Case "孙"
                strTG = New String() {"孫"}
            Case "损"
                strTG = New String() {"損"}
            Case "逊"
                strTG = New String() {"遜"}
            Case "墮"
                strTG = New String() {"堕"}
            Case "體"
                strTG = New String() {"体"}
            Case "對", "对"
                strTG = New String() {"対"}
            Case "帶", "带"
                strTG = New String() {"帯"}
            Case "态"
                strTG = New String() {"態"}
            Case "滯"
                strTG = New String() {"滞"}
            Case "贷"
                strTG = New String() {"貸"}
            Case "队"
                strTG = New String() {"隊"}
            Case "臺"
                strTG = New String() {"台"}
            Case "题"
                strTG = New String() {"題"}
            Case "瀧", "泷"
                strTG = New String() {"滝"}
            Case "擇", "择"
                strTG = New String() {"択"}
            Case "澤", "泽"
                strTG = New String() {"沢"}
            ' 托 and 讬 both give {"託"}, so 托 is never returned as itself.
            Case "托", "讬"
                strTG = New String() {"託"}
            Case "浊"
                strTG = New String() {"濁"}
            Case "诺"
                strTG = New String() {"諾"}
            Case "达"
                strTG = New String() {"達"}
            Case "夺"
                strTG = New String() {"奪"}
            Case "脫"
                strTG = New String() {"脱"}
            Case "谁"
                strTG = New String() {"誰"}
            Case "單", "单"
                strTG = New String() {"単"}
            Case "叹"
                strTG = New String() {"嘆"}
            Case "擔"
                strTG = New String() {"担"}
            Case "绽"
                strTG = New String() {"綻"}
            Case "膽"
                strTG = New String() {"胆"}
            Case "诞"
                strTG = New String() {"誕"}
            Case "锻"
                strTG = New String() {"鍛"}
            Case "團", "团"
                strTG = New String() {"団"}
            Case "坛"
                strTG = New String() {"壇"}
            Case "彈", "弹"
                strTG = New String() {"弾"}
            Case "斷"
                strTG = New String() {"断"}
            Case "谈"
                strTG = New String() {"談"}
            Case "耻"
                strTG = New String() {"恥"}
            Case "癡"
                strTG = New String() {"痴"}
            Case "遲", "迟"
                strTG = New String() {"遅"}
            Case "筑"
                strTG = New String() {"築"}
            Case "晝"
                strTG = New String() {"昼"}
            Case "蟲"
                strTG = New String() {"虫"}
            Case "鑄", "铸"
                strTG = New String() {"鋳"}
            Case "驻"
                strTG = New String() {"駐"}
            Case "贮"
                strTG = New String() {"貯"}
            Case "帐"
                strTG = New String() {"帳"}
            Case "廳", "厅"
                strTG = New String() {"庁"}
            Case "吊"
                strTG = New String() {"弔"}
            Case "张"
                strTG = New String() {"張"}
            Case "雕"
                strTG = New String() {"彫"}
            Case "徵"
                strTG = New String() {"徴"}
            Case "惩"
                strTG = New String() {"懲"}
            Case "聽", "听"
                strTG = New String() {"聴"}
            Case "肠"
                strTG = New String() {"腸"}
            Case "调"
                strTG = New String() {"調"}
            Case "长"
                strTG = New String() {"長"}
            Case "顶"
                strTG = New String() {"頂"}
            Case "鸟"
                strTG = New String() {"鳥"}
            Case "敕"
                strTG = New String() {"勅"}
            Case "赁"
                strTG = New String() {"賃"}
            Case "镇"
                strTG = New String() {"鎮"}
            Case "陈"
                strTG = New String() {"陳"}
            Case "坠"
                strTG = New String() {"墜"}
            Case "冢"
                strTG = New String() {"塚"}
            Case "渍"
                strTG = New String() {"漬"}
            Case "溃"
                strTG = New String() {"潰"}
            Case "钓"
                strTG = New String() {"釣"}
            Case "鹤"
                strTG = New String() {"鶴"}
            Case "侦"
                strTG = New String() {"偵"}
            Case "贞"
                strTG = New String() {"貞"}
            Case "缔"
                strTG = New String() {"締"}
            Case "订"
                strTG = New String() {"訂"}
            Case "谛"
                strTG = New String() {"諦"}
            Case "遞", "递"
                strTG = New String() {"逓"}
            Case "敌"
                strTG = New String() {"敵"}
            Case "适"
                strTG = New String() {"適"}
            Case "彻"
                strTG = New String() {"徹"}
            Case "鐵", "铁"
                strTG = New String() {"鉄"}
            Case "贴"
                strTG = New String() {"貼"}
            Case "轉", "转"
                strTG = New String() {"転"}
            Case "點"
                strTG = New String() {"点"}
            Case "傳", "传"
                strTG = New String() {"伝"}
            Case "电"
                strTG = New String() {"電"}
            Case "涂"
                strTG = New String() {"塗"}
            Case "赌"
                strTG = New String() {"賭"}
            Case "黨"
                strTG = New String() {"党"}
            Case "冻"
                strTG = New String() {"凍"}
            Case "岛"
                strTG = New String() {"島"}
            Case "东"
                strTG = New String() {"東"}
            Case "栋"
                strTG = New String() {"棟"}
            Case "盜"
                strTG = New String() {"盗"}
            Case "汤"
                strTG = New String() {"湯"}
            Case "燈"
                strTG = New String() {"灯"}
            Case "當"
                strTG = New String() {"当"}
            Case "统"
                strTG = New String() {"統"}
            Case "讨"
                strTG = New String() {"討"}
            Case "誊"
                strTG = New String() {"謄"}
            Case "头"
                strTG = New String() {"頭"}
            Case "腾"
                strTG = New String() {"騰"}
            Case "鬥"
                strTG = New String() {"闘"}
            Case "动"
                strTG = New String() {"動"}
            Case "导"
                strTG = New String() {"導"}
            Case "铜"
                strTG = New String() {"銅"}
            Case "德"
                strTG = New String() {"徳"}
            Case "笃"
                strTG = New String() {"篤"}
            Case "獨"
                strTG = New String() {"独"}
            Case "讀", "读"
                strTG = New String() {"読"}
            Case "屆"
                strTG = New String() {"届"}
            Case "顿"
                strTG = New String() {"頓"}
            Case "昙"
                strTG = New String() {"曇"}
            Case "钝"
                strTG = New String() {"鈍"}
            ' 內 and 内 look almost the same but are separate code points; only 内 is the result
            ' form, and only 内 maps to itself.
            Case "內"
                strTG = New String() {"内"}
            Case "谜"
                strTG = New String() {"謎"}
            Case "锅"
                strTG = New String() {"鍋"}
            Case "繩", "绳"
                strTG = New String() {"縄"}
            Case "软"
                strTG = New String() {"軟"}
            Case "难"
                strTG = New String() {"難"}
            Case "貳", "贰"
                strTG = New String() {"弐"}
            Case "认"
                strTG = New String() {"認"}
            Case "宁"
                strTG = New String() {"寧"}
            ' 貓 gives {"猫"}, while 猫 itself matches the self-mapping list and also gives {"猫"}.
            ' uFTflag is False both times, so the flag cannot tell a converted character from one
            ' already in kanji form. Comparing strTG(0) with the input can: they differ only when
            ' a conversion happened.
            Case "貓"
                strTG = New String() {"猫"}
            Case "热"
                strTG = New String() {"熱"}
            Case "惱", "恼"
                strTG = New String() {"悩"}
            Case "浓"
                strTG = New String() {"濃"}
            Case "纳"
                strTG = New String() {"納"}
            Case "腦", "脑"
                strTG = New String() {"脳"}
            Case "农"
                strTG = New String() {"農"}
            Case "霸"
                strTG = New String() {"覇"}
            Case "骂"
                strTG = New String() {"罵"}
            Case "马"
                strTG = New String() {"馬"}
            Case "廢", "废"
                strTG = New String() {"廃"}
            Case "拜"
                strTG = New String() {"拝"}
            Case "败"
                strTG = New String() {"敗"}
            Case "辈"
                strTG = New String() {"輩"}
            ' 𧹒 is another surrogate-pair key. Its Length is 2, not 1, which matters to any caller
            ' that filters inputs by length before calling.
            Case "买", "𧹒"
                strTG = New String() {"買"}
            Case "賣", "卖"
                strTG = New String() {"売"}
            Case "赔"
                strTG = New String() {"賠"}
            Case "缚"
                strTG = New String() {"縛"}
            Case "麥"
                strTG = New String() {"麦"}
            Case "钵"
                strTG = New String() {"鉢"}
            ' 發, 发 and 髮 sit in three separate Cases because their results differ. 發 gives {"発"},
            ' 髮 gives {"髪"}, and 发 gives both. Merging them into one Case would give all three
            ' keys the same array.
            Case "發"
                strTG = New String() {"発"}
            ' strTG.Length is 2 here, with strTG(0) = 発 and strTG(1) = 髪. The caller decides which
            ' one fits the surrounding text.
            Case "发"
                strTG = New String() {"発", "髪"}
            Case "髮"
                strTG = New String() {"髪"}
            Case "罚"
                strTG = New String() {"罰"}
            Case "拔"
                strTG = New String() {"抜"}
            Case "阀"
                strTG = New String() {"閥"}
            ' 泛 gives two results, {"氾", "汎"}, in the order they appear in the self-mapping list.
            Case "泛"
                strTG = New String() {"氾", "汎"}
            Case "贩"
                strTG = New String() {"販"}
            Case "范"
                strTG = New String() {"範"}
            Case "烦"
                strTG = New String() {"煩"}
            Case "颁"
                strTG = New String() {"頒"}
            Case "饭"
                strTG = New String() {"飯"}
            Case "晚"
                strTG = New String() {"晩"}
            Case "盘"
                strTG = New String() {"盤"}
            Case "蠻"
                strTG = New String() {"蛮"}
            Case "祕"
                strTG = New String() {"秘"}
            Case "罢"
                strTG = New String() {"罷"}
            Case "费"
                strTG = New String() {"費"}
            Case "飞"
                strTG = New String() {"飛"}
            Case "备"
                strTG = New String() {"備"}
            Case "笔"
                strTG = New String() {"筆"}
            Case "标"
                strTG = New String() {"標"}
            Case "评"
                strTG = New String() {"評"}
            ' 濱 and 滨 both give 浜, which is also in the self-mapping list. Three different inputs
            ' therefore converge on {"浜"}.
            Case "濱", "滨"
                strTG = New String() {"浜"}
            Case "贫"
                strTG = New String() {"貧"}
            Case "宾"
                strTG = New String() {"賓"}
            Case "频"
                strTG = New String() {"頻"}
            Case "妇"
                strTG = New String() {"婦"}
            Case "肤"
                strTG = New String() {"膚"}
            Case "谱"
                strTG = New String() {"譜"}
            Case "负"
                strTG = New String() {"負"}
            Case "赋"
                strTG = New String() {"賦"}
            Case "风"
                strTG = New String() {"風"}
            ' 复 has three candidates, {"復", "複", "覆"}. A caller indexing strTG must use its upper
            ' bound, here 2, rather than assume one or two entries.
            Case "复"
                strTG = New String() {"復", "複", "覆"}
            Case "拂"
                strTG = New String() {"払"}
            Case "佛"
                strTG = New String() {"仏"}
            Case "喷"
                strTG = New String() {"噴"}
            Case "坟"
                strTG = New String() {"墳"}
            Case "愤"
                strTG = New String() {"憤"}
            Case "奋"
                strTG = New String() {"奮"}
            Case "纷"
                strTG = New String() {"紛"}
            Case "闻"
                strTG = New String() {"聞"}
            ' 并 gives {"併", "並"}. Both are in the self-mapping list, so feeding either one back
            ' returns it unchanged.
            Case "并"
                strTG = New String() {"併", "並"}
            Case "币"
                strTG = New String() {"幣"}
            Case "闭"
                strTG = New String() {"閉"}
            Case "别"
                strTG = New String() {"別"}
            Case "變", "变"
                strTG = New String() {"変"}
            Case "编"
                strTG = New String() {"編"}
            Case "邊", "边"
                strTG = New String() {"辺"}
            ' Six keys collapse to 弁. The reverse is not possible: 弁 matches the self-mapping list
            ' and returns only itself, so the table cannot restore which of the six a converted 弁
            ' came from.
            Case "瓣", "辨", "辯", "辩", "辦", "办"
                strTG = New String() {"弁"}
            Case "鋪", "铺"
                strTG = New String() {"舗"}
            Case "步"
                strTG = New String() {"歩"}
            Case "补"
                strTG = New String() {"補"}
            Case "穗"
                strTG = New String() {"穂"}
            Case "报"
                strTG = New String() {"報"}
            Case "寶"
                strTG = New String() {"宝"}
            Case "峯"
                strTG = New String() {"峰"}
            Case "缝"
                strTG = New String() {"縫"}
            Case "访"
                strTG = New String() {"訪"}
            Case "豐", "丰"
                strTG = New String() {"豊"}
            Case "饱"
                strTG = New String() {"飽"}
            Case "纺"
                strTG = New String() {"紡"}
            Case "谋"
                strTG = New String() {"謀"}
            Case "贸"
                strTG = New String() {"貿"}
            Case "仆"
                strTG = New String() {"僕"}
            Case "扑"
                strTG = New String() {"撲"}
            ' 沒 yields 没; as with 悅/悦, the two differ only by a small component and must be
            ' entered as the exact code points.
            Case "沒"
                strTG = New String() {"没"}
            Case "每"
                strTG = New String() {"毎"}
            Case "茧"
                strTG = New String() {"繭"}
            Case "萬"
                strTG = New String() {"万"}
            Case "滿", "满"
                strTG = New String() {"満"}
            Case "脉"
                strTG = New String() {"脈"}
            Case "务"
                strTG = New String() {"務"}
            Case "梦"
                strTG = New String() {"夢"}
            Case "无"
                strTG = New String() {"無"}
            Case "雾"
                strTG = New String() {"霧"}
            Case "铭"
                strTG = New String() {"銘"}
            Case "鸣"
                strTG = New String() {"鳴"}
            Case "灭"
                strTG = New String() {"滅"}
            Case "绵"
                strTG = New String() {"綿"}
            Case "麪"
                strTG = New String() {"麺"}
            Case "网"
                strTG = New String() {"網"}
            Case "默"
                strTG = New String() {"黙"}
            Case "饼"
                strTG = New String() {"餅"}
            Case "戾"
                strTG = New String() {"戻"}
            Case "问"
                strTG = New String() {"問"}
            Case "纹"
                strTG = New String() {"紋"}
            Case "门"
                strTG = New String() {"門"}
            Case "彌"
                strTG = New String() {"弥"}
            Case "约"
                strTG = New String() {"約"}
            Case "藥", "药"
                strTG = New String() {"薬"}
            Case "譯", "译"
                strTG = New String() {"訳"}
            Case "跃"
                strTG = New String() {"躍"}
            Case "愈"
                strTG = New String() {"癒"}
            Case "谕"
                strTG = New String() {"諭"}
            Case "输"
                strTG = New String() {"輸"}
            Case "优"
                strTG = New String() {"優"}
            Case "忧"
                strTG = New String() {"憂"}
            Case "涌"
                strTG = New String() {"湧"}
            Case "犹"
                strTG = New String() {"猶"}
            Case "诱"
                strTG = New String() {"誘"}
            Case "游"
                strTG = New String() {"遊"}
            Case "邮"
                strTG = New String() {"郵"}
            ' 豫 yields 予. The result is simply the literal in the array, with no relation the code
            ' checks.
            Case "豫"
                strTG = New String() {"予"}
            ' 餘 and 馀 both give 余, and 余 itself is in the self-mapping list, so a string already
            ' holding 余 is left as it is.
            Case "餘", "馀"
                strTG = New String() {"余"}
            Case "與"
                strTG = New String() {"与"}
            Case "譽"
                strTG = New String() {"誉"}
            Case "预"
                strTG = New String() {"預"}
            Case "扬"
                strTG = New String() {"揚"}
            Case "搖", "摇"
                strTG = New String() {"揺"}
            Case "拥"
                strTG = New String() {"擁"}
            Case "樣", "样"
                strTG = New String() {"様"}
            Case "窑"
                strTG = New String() {"窯"}
            ' 叶 yields only {"葉"}, and because this Case is reached first, 叶 is never returned as
            ' itself.
            Case "叶"
                strTG = New String() {"葉"}
            Case "謠", "谣"
                strTG = New String() {"謡"}
            Case "阳"
                strTG = New String() {"陽"}
            Case "养"
                strTG = New String() {"養"}
            Case "罗"
                strTG = New String() {"羅"}
            Case "來"
                strTG = New String() {"来"}
            Case "賴", "赖"
                strTG = New String() {"頼"}
            Case "络"
                strTG = New String() {"絡"}
            Case "亂"
                strTG = New String() {"乱"}
            Case "岚"
                strTG = New String() {"嵐"}
            Case "栏"
                strTG = New String() {"欄"}
            Case "滥"
                strTG = New String() {"濫"}
            Case "蓝"
                strTG = New String() {"藍"}
            Case "覽", "览"
                strTG = New String() {"覧"}
            Case "离"
                strTG = New String() {"離"}
            Case "陆"
                strTG = New String() {"陸"}
            ' 龍 and 龙 give 竜. The output is always whatever the self-mapping list holds, here 竜,
            ' so converted text stays stable on a second pass.
            Case "龍", "龙"
                strTG = New String() {"竜"}
            Case "侣"
                strTG = New String() {"侶"}
            Case "虑"
                strTG = New String() {"慮"}
            Case "虏"
                strTG = New String() {"虜"}
            ' Four keys share the result 両. 兩/两 and 輛/辆 are grouped in one Case, so all four
            ' return the same one-element array.
            Case "兩", "两", "輛", "辆"
                strTG = New String() {"両"}
            Case "凉"
                strTG = New String() {"涼"}
            Case "獵", "猎"
                strTG = New String() {"猟"}
            Case "疗"
                strTG = New String() {"療"}
            Case "粮"
                strTG = New String() {"糧"}
            Case "领"
                strTG = New String() {"領"}
            Case "綠", "绿"
                strTG = New String() {"緑"}
            Case "伦"
                strTG = New String() {"倫"}
            Case "临"
                strTG = New String() {"臨"}
            Case "轮"
                strTG = New String() {"輪"}
            Case "壘", "垒"
                strTG = New String() {"塁"}
            Case "淚", "泪"
                strTG = New String() {"涙"}
            Case "类"
                strTG = New String() {"類"}
            Case "勵"
                strTG = New String() {"励"}
            Case "禮"
                strTG = New String() {"礼"}
            Case "铃"
                strTG = New String() {"鈴"}
            Case "靈", "灵"
                strTG = New String() {"霊"}
            Case "丽"
                strTG = New String() {"麗"}
            Case "齡", "龄"
                strTG = New String() {"齢"}
            ' 曆, 历 and 歷 are separate Cases because 历 has two results while each of the others has
            ' one. 曆 gives {"暦"}, 歷 gives {"歴"}, and 历 gives {"暦", "歴"}.
            Case "曆"
                strTG = New String() {"暦"}
            ' The order follows the self-mapping list, where 暦 comes before 歴, so strTG(0) is 暦
            ' and strTG(1) is 歴.
            Case "历"
                strTG = New String() {"暦", "歴"}
            Case "歷"
                strTG = New String() {"歴"}
            Case "戀"
                strTG = New String() {"恋"}
            Case "练"
                strTG = New String() {"練"}
            ' 聯 and 联 give 連, which is also in the self-mapping list. A 連 passed in directly
            ' returns itself, and uFTflag cannot tell it apart from a converted 聯.
            Case "聯", "联"
                strTG = New String() {"連"}
            ' Four keys give {"錬"}. The last one is a surrogate pair and needs the full two-Char
            ' string to match.
            Case "鍊", "炼", "链", "𫔀"
                strTG = New String() {"錬"}
            Case "吕"
                strTG = New String() {"呂"}
            Case "爐"
                strTG = New String() {"炉"}
            Case "赂"
                strTG = New String() {"賂"}
            Case "勞", "劳"
                strTG = New String() {"労"}
            Case "樓"
                strTG = New String() {"楼"}
            Case "錄", "录"
                strTG = New String() {"録"}
            Case "论"
                strTG = New String() {"論"}
            Case "话"
                strTG = New String() {"話"}
            Case "贿"
                strTG = New String() {"賄"}
            Case "灣"
                strTG = New String() {"湾"}
            ' From here on the Cases follow a short tail of the self-mapping list that sits after
            ' its main run: 刹, 毀, 彙, 慄, 摯, 曖, 鬱, 瘍, 箋, 籠, 訃, 諧, 貪, 錮. This keeps both parts of the
            ' table in the same sequence, so a key and its result can be found at matching places.
            Case "剎"
                strTG = New String() {"刹"}
            Case "毁"
                strTG = New String() {"毀"}
            Case "汇"
                strTG = New String() {"彙"}
            ' 栗 yields 慄. This Case comes before the self-mapping list, so 栗 is never returned as
            ' itself.
            Case "栗"
                strTG = New String() {"慄"}
            Case "挚"
                strTG = New String() {"摯"}
            Case "暧"
                strTG = New String() {"曖"}
            ' 郁 yields {"鬱"}. As elsewhere, the result is a literal in the table and nothing
            ' derives it from the key.
            Case "郁"
                strTG = New String() {"鬱"}
            Case "疡"
                strTG = New String() {"瘍"}
            Case "笺"
                strTG = New String() {"箋"}
            Case "笼"
                strTG = New String() {"籠"}
            Case "讣"
                strTG = New String() {"訃"}
            Case "谐"
                strTG = New String() {"諧"}
            Case "贪"
                strTG = New String() {"貪"}
            ' This is the last mapping Case. A new conversion whose key is also in the
            ' self-mapping list must go above that Case, or it will never be reached.
            Case "锢"
                strTG = New String() {"錮"}
            ' Each kanji in this list maps to itself with uFTflag False. This separates input
            ' already in the target form from input the table does not know. For example, 猫 gives
            ' {"猫"} with False, while the letter A gives {"A"} with True. The list uses VB's
            ' implicit line continuation after each comma, so a character is added by inserting
            ' it, with its comma, into the sequence.
            Case "亜", "哀", "愛", "挨", "悪", "握", "圧", "扱", "宛", "安", "暗", "案", "闇", "以", "位", "依", "偉", "囲", "委", "威", "尉", "意", "慰", "易",
                 "椅", "為", "畏", "異", "移", "維", "緯", "胃", "萎", "衣", "違", "遺", "医", "井", "域", "育", "一", "壱", "逸", "稲", "茨", "芋", "印", "咽",
                 "員", "因", "姻", "引", "飲", "淫", "院", "陰", "隠", "韻", "右", "宇", "羽", "雨", "臼", "渦", "唄", "浦", "運", "雲", "餌", "営", "影", "映",
                 "栄", "永", "泳", "英", "衛", "詠", "鋭", "液", "疫", "益", "駅", "悦", "謁", "越", "閲", "円", "園", "宴", "延", "怨", "援", "沿", "演", "炎",
                 "煙", "猿", "縁", "艶", "遠", "鉛", "塩", "汚", "凹", "央", "奥", "往", "応", "押", "旺", "横", "欧", "殴", "王", "翁", "黄", "岡", "沖", "億",
                 "屋", "憶", "臆", "乙", "俺", "卸", "恩", "温", "穏", "音", "下", "化", "仮", "何", "価", "佳", "加", "可", "夏", "嫁", "家", "寡", "科", "暇",
                 "果", "架", "歌", "河", "火", "禍", "稼", "箇", "花", "苛", "荷", "華", "菓", "課", "貨", "過", "蚊", "我", "牙", "画", "芽", "賀", "雅", "餓",
                 "介", "会", "解", "回", "塊", "壊", "快", "怪", "悔", "懐", "戒", "拐", "改", "械", "海", "灰", "界", "皆", "絵", "開", "階", "貝", "劾", "外",
                 "害", "崖", "慨", "概", "涯", "蓋", "街", "該", "骸", "垣", "柿", "嚇", "各", "拡", "格", "核", "殻", "獲", "確", "穫", "覚", "角", "較", "郭",
                 "閣", "隔", "革", "学", "岳", "楽", "額", "顎", "掛", "潟", "割", "喝", "括", "活", "渇", "滑", "葛", "褐", "轄", "且", "株", "釜", "鎌", "刈",
                 "瓦", "乾", "冠", "寒", "刊", "勘", "勧", "巻", "喚", "堪", "完", "官", "寛", "干", "幹", "患", "感", "慣", "憾", "換", "敢", "棺", "款", "歓",
                 "汗", "漢", "環", "甘", "監", "看", "管", "簡", "緩", "缶", "肝", "艦", "観", "貫", "還", "鑑", "間", "閑", "関", "陥", "韓", "館", "丸", "含",
                 "岸", "玩", "眼", "岩", "頑", "顔", "願", "企", "伎", "危", "喜", "器", "基", "奇", "寄", "岐", "希", "幾", "忌", "揮", "机", "旗", "既", "期",
                 "棋", "棄", "機", "帰", "気", "汽", "畿", "祈", "季", "紀", "規", "記", "貴", "起", "軌", "輝", "飢", "騎", "鬼", "亀", "偽", "儀", "宜", "戯",
                 "技", "擬", "欺", "犠", "疑", "義", "議", "菊", "吉", "喫", "詰", "却", "客", "脚", "虐", "逆", "丘", "久", "休", "及", "吸", "宮", "弓", "急",
                 "救", "朽", "求", "泣", "球", "究", "窮", "級", "糾", "給", "旧", "牛", "去", "居", "巨", "拒", "拠", "挙", "虚", "許", "距", "漁", "魚", "享",
                 "京", "供", "競", "共", "凶", "協", "叫", "境", "峡", "強", "恐", "恭", "挟", "教", "橋", "況", "狂", "狭", "矯", "胸", "脅", "興", "郷", "鏡",
                 "響", "驚", "仰", "凝", "暁", "業", "局", "曲", "極", "玉", "僅", "勤", "均", "巾", "錦", "斤", "琴", "禁", "筋", "緊", "菌", "襟", "謹", "近",
                 "金", "吟", "銀", "九", "句", "区", "苦", "駆", "駒", "具", "愚", "虞", "空", "偶", "遇", "隅", "串", "屈", "掘", "窟", "靴", "熊", "繰", "桑",
                 "勲", "君", "薫", "訓", "群", "軍", "郡", "係", "傾", "刑", "兄", "啓", "型", "契", "形", "径", "恵", "慶", "憩", "掲", "携", "敬", "景", "渓",
                 "稽", "系", "経", "継", "茎", "蛍", "計", "詣", "警", "軽", "鶏", "芸", "迎", "鯨", "劇", "撃", "激", "隙", "桁", "傑", "欠", "決", "潔", "穴",
                 "結", "血", "月", "件", "倹", "健", "兼", "券", "剣", "圏", "堅", "嫌", "建", "憲", "懸", "拳", "検", "権", "犬", "献", "研", "絹", "県", "肩",
                 "見", "謙", "賢", "軒", "遣", "鍵", "険", "顕", "験", "元", "原", "厳", "幻", "弦", "減", "源", "玄", "現", "舷", "言", "限", "個", "古", "呼",
                 "固", "孤", "己", "庫", "弧", "戸", "故", "枯", "湖", "股", "虎", "誇", "雇", "顧", "鼓", "五", "互", "午", "呉", "娯", "後", "御", "悟", "碁",
                 "語", "誤", "護", "乞", "交", "侯", "候", "光", "公", "功", "効", "勾", "厚", "口", "向", "后", "喉", "坑", "好", "孔", "孝", "工", "巧", "幸",
                 "広", "康", "恒", "慌", "抗", "拘", "控", "攻", "更", "校", "梗", "構", "江", "洪", "港", "溝", "甲", "皇", "硬", "稿", "紅", "絞", "綱", "耕",
                 "考", "肯", "航", "荒", "行", "衡", "講", "貢", "購", "郊", "酵", "鉱", "鋼", "降", "項", "香", "高", "剛", "号", "合", "拷", "豪", "克", "刻",
                 "告", "国", "穀", "酷", "黒", "獄", "腰", "骨", "込", "頃", "今", "困", "墾", "婚", "恨", "懇", "昆", "根", "混", "痕", "紺", "魂", "佐", "唆",
                 "左", "差", "査", "沙", "砂", "詐", "鎖", "座", "挫", "債", "催", "再", "最", "塞", "妻", "宰", "彩", "才", "採", "栽", "歳", "済", "災", "采",
                 "砕", "祭", "斎", "細", "菜", "裁", "載", "際", "剤", "在", "材", "罪", "財", "坂", "阪", "咲", "崎", "埼", "作", "削", "搾", "昨", "柵", "策",
                 "索", "錯", "桜", "冊", "刷", "察", "拶", "撮", "擦", "札", "殺", "雑", "皿", "三", "傘", "参", "山", "惨", "散", "桟", "産", "算", "蚕", "賛",
                 "酸", "斬", "暫", "残", "仕", "伺", "使", "刺", "司", "史", "嗣", "四", "士", "始", "姉", "姿", "子", "市", "師", "志", "思", "指", "支", "施",
                 "旨", "枝", "止", "死", "氏", "祉", "私", "糸", "紙", "紫", "肢", "脂", "至", "視", "詞", "詩", "試", "誌", "諮", "資", "賜", "雌", "飼", "歯",
                 "事", "似", "侍", "児", "字", "寺", "慈", "持", "時", "次", "滋", "治", "璽", "磁", "示", "耳", "自", "辞", "鹿", "式", "識", "軸", "七", "執",
                 "失", "嫉", "室", "湿", "漆", "疾", "質", "実", "芝", "舎", "写", "射", "捨", "赦", "斜", "煮", "社", "者", "謝", "車", "遮", "蛇", "邪", "借",
                 "尺", "爵", "酌", "釈", "若", "寂", "弱", "主", "取", "守", "手", "朱", "殊", "狩", "珠", "種", "腫", "趣", "酒", "首", "儒", "受", "呪", "寿",
                 "授", "樹", "需", "囚", "収", "周", "宗", "就", "州", "修", "愁", "拾", "秀", "秋", "終", "習", "臭", "舟", "衆", "襲", "蹴", "週", "酬", "集",
                 "醜", "住", "充", "十", "従", "柔", "汁", "渋", "獣", "縦", "重", "銃", "叔", "宿", "淑", "祝", "縮", "粛", "塾", "熟", "出", "術", "述", "俊",
                 "春", "瞬", "准", "循", "旬", "殉", "準", "潤", "盾", "純", "巡", "遵", "順", "処", "初", "所", "暑", "庶", "緒", "署", "書", "諸", "助", "叙",
                 "女", "序", "徐", "除", "傷", "償", "勝", "匠", "升", "召", "商", "唱", "奨", "宵", "将", "小", "少", "尚", "床", "彰", "承", "抄", "招", "掌",
                 "昇", "昭", "晶", "松", "沼", "消", "渉", "焼", "焦", "照", "症", "省", "硝", "礁", "祥", "称", "章", "笑", "粧", "紹", "肖", "衝", "訟", "証",
                 "詔", "詳", "象", "賞", "鐘", "障", "上", "丈", "乗", "冗", "剰", "城", "場", "壌", "嬢", "常", "情", "条", "浄", "状", "畳", "蒸", "譲", "醸",
                 "錠", "嘱", "飾", "拭", "植", "殖", "織", "職", "色", "触", "食", "辱", "尻", "伸", "信", "侵", "唇", "娠", "寝", "審", "心", "慎", "振", "新",
                 "森", "浸", "深", "申", "真", "神", "紳", "臣", "芯", "薪", "親", "診", "身", "辛", "進", "針", "震", "人", "仁", "刃", "尋", "甚", "尽", "腎",
                 "迅", "陣", "須", "酢", "図", "吹", "垂", "帥", "推", "水", "炊", "睡", "粋", "衰", "遂", "酔", "随", "髄", "崇", "数", "枢", "据", "杉", "裾",
                 "澄", "寸", "世", "瀬", "畝", "是", "凄", "制", "勢", "姓", "征", "性", "成", "政", "整", "星", "晴", "正", "清", "牲", "生", "盛", "精", "聖",
                 "声", "製", "西", "誠", "誓", "請", "逝", "醒", "青", "静", "斉", "税", "隻", "席", "惜", "戚", "斥", "昔", "析", "石", "積", "籍", "績", "脊",
                 "責", "赤", "跡", "切", "拙", "接", "摂", "折", "設", "窃", "節", "説", "雪", "絶", "舌", "仙", "先", "千", "占", "宣", "専", "川", "戦", "扇",
                 "栓", "泉", "浅", "洗", "染", "潜", "煎", "旋", "線", "繊", "羨", "腺", "船", "薦", "詮", "践", "選", "遷", "銭", "鮮", "前", "善", "漸", "然",
                 "全", "禅", "繕", "膳", "塑", "措", "曽", "狙", "疎", "礎", "祖", "租", "粗", "素", "組", "訴", "阻", "遡", "僧", "創", "双", "倉", "喪", "壮",
                 "奏", "爽", "層", "想", "捜", "掃", "挿", "操", "早", "曹", "巣", "槽", "燥", "争", "痩", "相", "窓", "総", "草", "荘", "葬", "藻", "装", "走",
                 "送", "遭", "霜", "騒", "像", "増", "憎", "臓", "蔵", "贈", "造", "促", "側", "則", "即", "息", "捉", "束", "測", "足", "速", "俗", "属", "賊",
                 "族", "続", "卒", "袖", "存", "孫", "尊", "損", "村", "遜", "他", "多", "太", "汰", "唾", "堕", "妥", "惰", "打", "駄", "体", "堆", "対", "耐",
                 "帯", "待", "怠", "態", "戴", "替", "泰", "滞", "胎", "袋", "貸", "退", "逮", "隊", "代", "台", "大", "第", "題", "滝", "卓", "宅", "択", "拓",
                 "沢", "濯", "託", "濁", "諾", "但", "達", "奪", "脱", "棚", "谷", "誰", "丹", "単", "嘆", "担", "探", "旦", "淡", "炭", "短", "端", "綻", "胆",
                 "誕", "鍛", "団", "壇", "弾", "断", "暖", "段", "男", "談", "値", "知", "地", "恥", "池", "痴", "稚", "置", "致", "遅", "築", "畜", "竹", "蓄",
                 "逐", "秩", "窒", "茶", "嫡", "着", "中", "仲", "宙", "忠", "抽", "昼", "柱", "注", "虫", "衷", "酎", "鋳", "駐", "著", "貯", "丁", "兆", "帳",
                 "庁", "弔", "張", "彫", "徴", "懲", "挑", "朝", "潮", "町", "眺", "聴", "腸", "調", "超", "跳", "長", "頂", "鳥", "勅", "捗", "直", "朕", "沈",
                 "珍", "賃", "鎮", "陳", "津", "墜", "椎", "追", "痛", "通", "塚", "漬", "潰", "坪", "爪", "釣", "鶴", "亭", "低", "停", "偵", "貞", "呈", "堤",
                 "定", "帝", "底", "庭", "廷", "弟", "抵", "提", "程", "締", "艇", "訂", "諦", "逓", "邸", "泥", "摘", "敵", "滴", "的", "笛", "適", "溺", "哲",
                 "徹", "撤", "迭", "鉄", "典", "天", "展", "店", "添", "貼", "転", "点", "伝", "殿", "田", "電", "吐", "塗", "妬", "徒", "斗", "渡", "登", "賭",
                 "途", "都", "努", "度", "土", "奴", "怒", "倒", "党", "冬", "凍", "刀", "唐", "塔", "島", "悼", "投", "搭", "東", "桃", "棟", "盗", "湯", "灯",
                 "当", "痘", "等", "答", "筒", "糖", "統", "到", "藤", "討", "謄", "豆", "踏", "逃", "透", "陶", "頭", "騰", "闘", "働", "動", "同", "堂", "導",
                 "憧", "洞", "瞳", "童", "胴", "道", "銅", "峠", "匿", "得", "徳", "特", "督", "篤", "毒", "独", "読", "栃", "凸", "突", "届", "屯", "豚", "頓",
                 "曇", "鈍", "奈", "那", "内", "謎", "鍋", "縄", "南", "軟", "難", "二", "尼", "弐", "匂", "肉", "虹", "日", "乳", "入", "如", "尿", "任", "妊",
                 "忍", "認", "寧", "猫", "熱", "年", "念", "捻", "燃", "粘", "悩", "濃", "納", "能", "脳", "農", "把", "覇", "波", "派", "破", "婆", "罵", "馬",
                 "俳", "廃", "拝", "排", "敗", "杯", "背", "肺", "輩", "配", "倍", "培", "媒", "梅", "買", "売", "賠", "陪", "伯", "博", "拍", "泊", "白", "舶",
                 "薄", "迫", "漠", "爆", "縛", "麦", "箱", "箸", "肌", "畑", "八", "鉢", "発", "髪", "伐", "罰", "抜", "閥", "伴", "判", "半", "反", "帆", "搬",
                 "斑", "板", "氾", "汎", "版", "犯", "班", "畔", "繁", "般", "藩", "販", "範", "煩", "頒", "飯", "晩", "番", "盤", "蛮", "卑", "否", "妃", "彼",
                 "悲", "扉", "批", "披", "比", "泌", "疲", "皮", "碑", "秘", "罷", "肥", "被", "費", "避", "非", "飛", "備", "尾", "微", "眉", "美", "鼻", "匹",
                 "膝", "肘", "必", "筆", "姫", "媛", "百", "俵", "標", "氷", "漂", "票", "表", "評", "描", "病", "秒", "苗", "品", "浜", "貧", "賓", "頻", "敏",
                 "瓶", "不", "付", "夫", "婦", "富", "布", "府", "怖", "扶", "敷", "普", "浮", "父", "符", "腐", "膚", "譜", "負", "賦", "赴", "阜", "附", "侮",
                 "武", "舞", "部", "封", "風", "伏", "副", "復", "幅", "服", "福", "腹", "複", "覆", "払", "沸", "仏", "物", "分", "噴", "墳", "憤", "奮", "粉",
                 "紛", "雰", "文", "聞", "丙", "併", "兵", "塀", "幣", "平", "弊", "柄", "並", "蔽", "閉", "陛", "米", "壁", "癖", "別", "蔑", "偏", "変", "片",
                 "編", "辺", "返", "遍", "便", "勉", "弁", "保", "舗", "捕", "歩", "補", "穂", "募", "墓", "慕", "暮", "母", "簿", "倣", "俸", "包", "報", "奉",
                 "宝", "峰", "崩", "抱", "放", "方", "法", "泡", "砲", "縫", "胞", "芳", "蜂", "褒", "訪", "豊", "邦", "飽", "乏", "亡", "傍", "剖", "坊", "妨",
                 "帽", "忘", "忙", "房", "暴", "望", "某", "棒", "冒", "紡", "肪", "膨", "謀", "貌", "貿", "防", "北", "僕", "墨", "撲", "朴", "牧", "睦", "勃",
                 "没", "堀", "奔", "本", "翻", "凡", "盆", "摩", "磨", "魔", "麻", "埋", "妹", "昧", "枚", "毎", "幕", "膜", "枕", "又", "抹", "末", "繭", "万",
                 "慢", "満", "漫", "味", "未", "魅", "岬", "密", "蜜", "脈", "妙", "民", "眠", "務", "夢", "無", "矛", "霧", "婿", "娘", "冥", "名", "命", "明",
                 "盟", "迷", "銘", "鳴", "滅", "免", "綿", "面", "麺", "模", "茂", "妄", "毛", "猛", "盲", "網", "耗", "木", "黙", "目", "餅", "戻", "問", "紋",
                 "門", "冶", "夜", "野", "弥", "矢", "厄", "役", "約", "薬", "訳", "躍", "柳", "愉", "油", "癒", "諭", "輸", "唯", "優", "勇", "友", "幽", "悠",
                 "憂", "有", "湧", "猶", "由", "裕", "誘", "遊", "郵", "雄", "融", "夕", "予", "余", "与", "誉", "預", "幼", "妖", "容", "庸", "揚", "揺", "擁",
                 "曜", "様", "洋", "溶", "用", "窯", "羊", "葉", "要", "謡", "踊", "陽", "養", "抑", "欲", "沃", "浴", "翌", "翼", "羅", "裸", "来", "頼", "雷",
                 "絡", "落", "酪", "乱", "卵", "嵐", "欄", "濫", "藍", "覧", "利", "吏", "履", "梨", "理", "璃", "痢", "裏", "里", "離", "陸", "律", "率", "立",
                 "略", "流", "留", "硫", "粒", "隆", "竜", "侶", "慮", "旅", "虜", "了", "僚", "両", "寮", "料", "涼", "猟", "療", "瞭", "糧", "良", "量", "陵",
                 "領", "力", "緑", "倫", "厘", "林", "臨", "輪", "隣", "瑠", "塁", "涙", "累", "類", "令", "例", "冷", "励", "礼", "鈴", "隷", "零", "霊", "麗",
                 "齢", "暦", "歴", "列", "劣", "烈", "裂", "廉", "恋", "練", "連", "錬", "呂", "炉", "賂", "路", "露", "労", "廊", "弄", "朗", "楼", "浪", "漏",
                 "老", "郎", "六", "麓", "録", "論", "和", "話", "賄", "脇", "惑", "枠", "湾", "腕", "丼", "傲", "刹", "哺", "喩", "嗅", "嘲", "毀", "彙", "恣",
                 "惧", "慄", "憬", "拉", "摯", "曖", "楷", "鬱", "璧", "瘍", "箋", "籠", "緻", "羞", "訃", "諧", "貪", "踪", "辣", "錮"
                ' The result is the input itself, built the same way as in Case Else. Only
                ' uFTflag, not the contents of strTG, tells the two outcomes apart: 猫 and the
                ' letter A both produce a one-element array holding the input.
                strTG = New String() {str}
            ' Reached by anything not matched above. That includes kana, Latin text, punctuation,
            ' an empty string, strings of two or more characters, and a lone half of a surrogate
            ' pair.
            Case Else
                ' strTG still receives a one-element array. A caller that reads strTG(0) without
                ' checking the flag gets its own input back unchanged rather than an error or a
                ' value left over from the last call.
                strTG = New String() {str}
                ' The flag is set only in this branch, and with the reset at the top of the method
                ' it always reflects the latest call.
                uFTflag = True
        End Select
    End Sub
End Module
