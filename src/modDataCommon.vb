''' <summary>
''' Looks up a single character in a fixed table of character groups and hands back every member of
''' the group it belongs to, or just the character itself when it is in no group. The one procedure
''' does not return a value; it publishes its answer through two module-level fields, an array
''' holding the group and a flag set when no group matched. Every call overwrites both fields, so a
''' caller must call Base_GeneralWord and read strGW and uGWflag before any other call runs. Any
''' member of a group yields that whole group, always in the same fixed order.
''' </summary>
Module modDataCommon

    ''' <summary>
    ''' Result of the latest Base_GeneralWord call: two to four strings for a listed group, or a
    ''' one-element array holding the input when nothing matched. Each call assigns a new array
    ''' literal, so a reference a caller kept from an earlier call still points at the old group. It
    ''' is typed as System.Array, so elements are read with GetValue, For Each or late-bound
    ''' indexing, and Length runs from 1 to 4.
    ''' </summary>
    Public strGW As Array
    ''' <summary>
    ''' True only when the latest input matched no Case clause, meaning strGW holds nothing but the
    ''' input itself. Before the first call strGW is Nothing and this flag is False, so the flag
    ''' alone does not show that a lookup has happened.
    ''' </summary>
    Public uGWflag As Boolean

    ''' <summary>
    ''' Compares the whole argument against each Case list under the project's Option Compare
    ''' setting. Every listed entry is a single character, so only a one-character string can match.
    ''' For example, "靄" matches, but "靄靄" or "靄" with a trailing space falls through to Case Else.
    ''' </summary>
    Public Sub Base_GeneralWord(ByVal str As String)
        ' Cleared at the start so that a True left by an earlier unmatched lookup does not carry
        ' over. Every matching branch leaves it False, and only Case Else sets it back to True.
        uGWflag = False
        ' Select Case tests the clauses from top to bottom and runs only the first one whose list
        ' contains str. A character placed in two clauses could only ever reach the earlier one,
        ' so adding a character that is already listed elsewhere has no effect for that character.
        ' Apart from that, the order of the clauses does not change any result.
        Select Case str
            ' Each Case list and the array assigned under it hold the same characters in the same
            ' order, and that is what makes the lookup symmetric: "靄" and "藹" both produce {"靄",
            ' "藹"}. Edit both lines together. Otherwise a character could match yet be missing
            ' from the array it returns, or sit in an array yet never be accepted as input.
            Case "靄", "藹"
                ' The group's first character is always element 0, whichever member was passed in.
                ' For example, passing "藹" still gives element 0 = "靄", with the input at index 1,
                ' so the index does not show which character the caller supplied.
                strGW = {"靄", "藹"}
            Case "碍", "礙"
                strGW = {"碍", "礙"}
            Case "庵", "菴"
                strGW = {"庵", "菴"}
            Case "闇", "暗"
                strGW = {"闇", "暗"}
            Case "柏", "栢"
                strGW = {"柏", "栢"}
            Case "杯", "盃"
                strGW = {"杯", "盃"}
            Case "奔", "犇"
                strGW = {"奔", "犇"}
            Case "粃", "秕"
                strGW = {"粃", "秕"}
            Case "匂", "匈"
                strGW = {"匂", "匈"}
            Case "閉", "閇"
                strGW = {"閉", "閇"}
            Case "辟", "闢"
                strGW = {"辟", "闢"}
            Case "箆", "菎"
                strGW = {"箆", "菎"}
            ' One of the two four-member groups, so strGW.Length becomes 4 here. Passing "釆" gives
            ' {"弁", "辯", "辨", "釆"}, with the input at index 3.
            Case "弁", "辯", "辨", "釆"
                strGW = {"弁", "辯", "辨", "釆"}
            Case "氷", "冰"
                strGW = {"氷", "冰"}
            Case "並", "併"
                strGW = {"並", "併"}
            Case "卜", "蔔"
                strGW = {"卜", "蔔"}
            Case "哺", "餔"
                strGW = {"哺", "餔"}
            Case "才", "纔"
                strGW = {"才", "纔"}
            Case "彩", "綵"
                strGW = {"彩", "綵"}
            Case "参", "蔘"
                strGW = {"参", "蔘"}
            Case "慙", "慚"
                strGW = {"慙", "慚"}
            Case "詫", "侘"
                strGW = {"詫", "侘"}
            Case "吃", "喫"
                strGW = {"吃", "喫"}
            Case "痴", "癡"
                strGW = {"痴", "癡"}
            Case "尺", "呎"
                strGW = {"尺", "呎"}
            Case "勅", "敕"
                strGW = {"勅", "敕"}
            ' Three-member group. Passing "衝" gives {"沖", "冲", "衝"}, with Length 3 and the input
            ' at index 2. Passing "沖" gives the identical array, with the input at index 0.
            Case "沖", "冲", "衝"
                strGW = {"沖", "冲", "衝"}
            Case "虫", "蟲"
                strGW = {"虫", "蟲"}
            Case "仇", "讐", "讎"
                strGW = {"仇", "讐", "讎"}
            Case "酬", "籌"
                strGW = {"酬", "籌"}
            Case "醜", "丑"
                strGW = {"醜", "丑"}
            Case "出", "齣"
                strGW = {"出", "齣"}
            Case "窓", "窗"
                strGW = {"窓", "窗"}
            Case "床", "牀"
                strGW = {"床", "牀"}
            Case "錘", "鎚"
                strGW = {"錘", "鎚"}
            Case "唇", "脣"
                strGW = {"唇", "脣"}
            Case "怱", "匆"
                strGW = {"怱", "匆"}
            Case "粗", "麁"
                strGW = {"粗", "麁"}
            Case "寸", "吋"
                strGW = {"寸", "吋"}
            Case "蕩", "盪"
                strGW = {"蕩", "盪"}
            Case "島", "嶋"
                strGW = {"島", "嶋"}
            Case "搗", "擣"
                strGW = {"搗", "擣"}
            Case "徳", "悳"
                strGW = {"徳", "悳"}
            Case "灯", "燈"
                strGW = {"灯", "燈"}
            Case "抵", "牴", "觝"
                strGW = {"抵", "牴", "觝"}
            Case "佃", "畋"
                strGW = {"佃", "畋"}
            Case "淀", "澱"
                strGW = {"淀", "澱"}
            Case "彫", "雕"
                strGW = {"彫", "雕"}
            Case "吊", "弔"
                strGW = {"吊", "弔"}
            Case "冬", "鼕"
                strGW = {"冬", "鼕"}
            Case "鶫", "鶇"
                strGW = {"鶫", "鶇"}
            Case "動", "働"
                strGW = {"動", "働"}
            Case "豆", "荳"
                strGW = {"豆", "荳"}
            Case "闘", "斗"
                strGW = {"闘", "斗"}
            Case "鐸", "鈬"
                strGW = {"鐸", "鈬"}
            Case "鵞", "鵝"
                strGW = {"鵞", "鵝"}
            Case "邇", "迩"
                strGW = {"邇", "迩"}
            Case "髪", "発"
                strGW = {"髪", "発"}
            Case "幡", "旛"
                strGW = {"幡", "旛"}
            Case "翻", "繙", "飜"
                strGW = {"翻", "繙", "飜"}
            ' Groups are flat and are never chained. A lookup returns only the characters written
            ' in its own clause and does not expand those members through any other clause they
            ' might resemble.
            Case "仮", "反", "假"
                strGW = {"仮", "反", "假"}
            Case "汎", "泛"
                strGW = {"汎", "泛"}
            Case "範", "范"
                strGW = {"範", "范"}
            Case "彷", "倣", "髣"
                strGW = {"彷", "倣", "髣"}
            Case "廃", "癈"
                strGW = {"廃", "癈"}
            Case "風", "凪"
                strGW = {"風", "凪"}
            Case "峰", "峯"
                strGW = {"峰", "峯"}
            Case "仏", "彿", "髴"
                strGW = {"仏", "彿", "髴"}
            Case "複", "復"
                strGW = {"複", "復"}
            Case "付", "附"
                strGW = {"付", "附"}
            Case "富", "冨"
                strGW = {"富", "冨"}
            Case "桿", "杆"
                strGW = {"桿", "杆"}
            Case "幹", "干", "乾"
                strGW = {"幹", "干", "乾"}
            Case "杠", "槓"
                strGW = {"杠", "槓"}
            Case "箇", "個", "个"
                strGW = {"箇", "個", "个"}
            Case "亘", "亙"
                strGW = {"亘", "亙"}
            Case "鉤", "鈎"
                strGW = {"鉤", "鈎"}
            Case "谷", "穀"
                strGW = {"谷", "穀"}
            Case "硲", "峪"
                strGW = {"硲", "峪"}
            Case "掛", "挂"
                strGW = {"掛", "挂"}
            Case "枴", "拐", "朸"
                strGW = {"枴", "拐", "朸"}
            Case "怪", "恠"
                strGW = {"怪", "恠"}
            Case "館", "舘"
                strGW = {"館", "舘"}
            Case "灌", "潅"
                strGW = {"灌", "潅"}
            Case "国", "圀"
                strGW = {"国", "圀"}
            Case "果", "菓"
                strGW = {"果", "菓"}
            Case "椁", "槨"
                strGW = {"椁", "槨"}
            Case "呵", "訶"
                strGW = {"呵", "訶"}
            Case "合", "閤"
                strGW = {"合", "閤"}
            Case "狢", "貉"
                strGW = {"狢", "貉"}
            Case "恒", "恆"
                strGW = {"恒", "恆"}
            Case "哄", "鬨"
                strGW = {"哄", "鬨"}
            Case "後", "后"
                strGW = {"後", "后"}
            Case "壺", "壷"
                strGW = {"壺", "壷"}
            Case "餬", "糊"
                strGW = {"餬", "糊"}
            Case "滑", "辷"
                strGW = {"滑", "辷"}
            Case "嘩", "譁"
                strGW = {"嘩", "譁"}
            Case "画", "劃"
                strGW = {"画", "劃"}
            Case "壊", "坏"
                strGW = {"壊", "坏"}
            Case "歓", "驩"
                strGW = {"歓", "驩"}
            Case "廻", "回"
                strGW = {"廻", "回"}
            Case "毀", "燬"
                strGW = {"毀", "燬"}
            Case "檜", "桧"
                strGW = {"檜", "桧"}
            Case "獲", "穫"
                strGW = {"獲", "穫"}
            Case "飢", "饑"
                strGW = {"飢", "饑"}
            Case "機", "机"
                strGW = {"機", "机"}
            Case "幾", "几"
                strGW = {"幾", "几"}
            Case "跡", "迹", "蹟"
                strGW = {"跡", "迹", "蹟"}
            ' Looking up any member of a returned group again gives the same array back, because
            ' each clause's list matches its array. For example, "系" and then "係" both produce
            ' {"繋", "系", "係"}, so a caller can look up every returned member without the result
            ' growing.
            Case "繋", "系", "係"
                strGW = {"繋", "系", "係"}
            Case "夾", "袷"
                strGW = {"夾", "袷"}
            Case "姦", "奸"
                strGW = {"姦", "奸"}
            Case "剣", "劔"
                strGW = {"剣", "劔"}
            Case "賤", "賎"
                strGW = {"賤", "賎"}
            Case "諫", "諌"
                strGW = {"諫", "諌"}
            Case "鑑", "鑒"
                strGW = {"鑑", "鑒"}
            Case "姜", "薑"
                strGW = {"姜", "薑"}
            Case "剿", "勦"
                strGW = {"剿", "勦"}
            Case "攪", "撹"
                strGW = {"攪", "撹"}
            Case "界", "堺"
                strGW = {"界", "堺"}
            Case "襟", "衿"
                strGW = {"襟", "衿"}
            Case "尽", "儘", "侭"
                strGW = {"尽", "儘", "侭"}
            Case "井", "丼"
                strGW = {"井", "丼"}
            Case "頸", "頚"
                strGW = {"頸", "頚"}
            Case "瀞", "浄"
                strGW = {"瀞", "浄"}
            Case "炯", "冏"
                strGW = {"炯", "冏"}
            Case "糾", "糺"
                strGW = {"糾", "糺"}
            Case "韮", "韭"
                strGW = {"韮", "韭"}
            Case "柩", "柾"
                strGW = {"柩", "柾"}
            Case "据", "拠"
                strGW = {"据", "拠"}
            Case "懼", "惧"
                strGW = {"懼", "惧"}
            Case "皹", "皸"
                strGW = {"皹", "皸"}
            Case "俊", "儁"
                strGW = {"俊", "儁"}
            Case "刊", "栞"
                strGW = {"刊", "栞"}
            Case "考", "攷"
                strGW = {"考", "攷"}
            Case "克", "剋"
                strGW = {"克", "剋"}
            Case "扣", "釦"
                strGW = {"扣", "釦"}
            Case "誇", "夸"
                strGW = {"誇", "夸"}
            Case "鉱", "礦", "砿"
                strGW = {"鉱", "礦", "砿"}
            Case "闊", "濶"
                strGW = {"闊", "濶"}
            Case "臘", "臈"
                strGW = {"臘", "臈"}
            Case "懶", "嬾"
                strGW = {"懶", "嬾"}
            Case "爛", "燗"
                strGW = {"爛", "燗"}
            Case "琅", "瑯"
                strGW = {"琅", "瑯"}
            Case "朗", "朖"
                strGW = {"朗", "朖"}
            Case "涙", "泪"
                strGW = {"涙", "泪"}
            Case "厘", "釐"
                strGW = {"厘", "釐"}
            Case "狸", "貍"
                strGW = {"狸", "貍"}
            Case "犂", "犁"
                strGW = {"犂", "犁"}
            ' Three members. Passing "裡" gives {"里", "裏", "裡"} with uGWflag False, and passing "裏"
            ' gives the same array with the input at index 1.
            Case "里", "裏", "裡"
                strGW = {"里", "裏", "裡"}
            Case "栗", "慄"
                strGW = {"栗", "慄"}
            Case "暦", "歴"
                strGW = {"暦", "歴"}
            Case "櫟", "櫪", "椚"
                strGW = {"櫟", "櫪", "椚"}
            Case "礪", "砺"
                strGW = {"礪", "砺"}
            Case "蠣", "蛎"
                strGW = {"蠣", "蛎"}
            Case "匳", "奩"
                strGW = {"匳", "奩"}
            Case "憐", "怜"
                strGW = {"憐", "怜"}
            Case "練", "錬", "煉"
                strGW = {"練", "錬", "煉"}
            Case "梁", "簗"
                strGW = {"梁", "簗"}
            Case "糧", "粮"
                strGW = {"糧", "粮"}
            Case "両", "匁"
                strGW = {"両", "匁"}
            Case "亮", "喨"
                strGW = {"亮", "喨"}
            Case "僚", "寮"
                strGW = {"僚", "寮"}
            Case "了", "瞭"
                strGW = {"了", "瞭"}
            Case "隣", "鄰"
                strGW = {"隣", "鄰"}
            Case "凛", "凜"
                strGW = {"凛", "凜"}
            Case "悋", "吝"
                strGW = {"悋", "吝"}
            Case "瑠", "琉"
                strGW = {"瑠", "琉"}
            Case "瀏", "嚠"
                strGW = {"瀏", "嚠"}
            Case "竜", "龍"
                strGW = {"竜", "龍"}
            Case "籠", "篭"
                strGW = {"籠", "篭"}
            Case "蘆", "芦"
                strGW = {"蘆", "芦"}
            Case "艪", "櫓"
                strGW = {"艪", "櫓"}
            Case "蟆", "蟇"
                strGW = {"蟆", "蟇"}
            Case "矛", "鉾"
                strGW = {"矛", "鉾"}
            Case "苺", "莓"
                strGW = {"苺", "莓"}
            Case "梅", "栂", "楳"
                strGW = {"梅", "栂", "楳"}
            Case "弥", "瀰"
                strGW = {"弥", "瀰"}
            Case "禰", "祢"
                strGW = {"禰", "祢"}
            Case "糸", "絲"
                strGW = {"糸", "絲"}
            Case "綿", "緜"
                strGW = {"綿", "緜"}
            Case "面", "麺", "麪"
                strGW = {"面", "麺", "麪"}
            Case "麿", "縻"
                strGW = {"麿", "縻"}
            Case "貘", "獏"
                strGW = {"貘", "獏"}
            Case "乃", "廼"
                strGW = {"乃", "廼"}
            Case "鮎", "鯰"
                strGW = {"鮎", "鯰"}
            Case "捻", "撚"
                strGW = {"捻", "撚"}
            Case "念", "唸"
                strGW = {"念", "唸"}
            Case "娘", "嬢"
                strGW = {"娘", "嬢"}
            Case "噛", "齧"
                strGW = {"噛", "齧"}
            Case "暖", "煖"
                strGW = {"暖", "煖"}
            Case "疱", "皰"
                strGW = {"疱", "皰"}
            Case "砲", "炮"
                strGW = {"砲", "炮"}
            Case "佩", "珮"
                strGW = {"佩", "珮"}
            Case "貔", "豼"
                strGW = {"貔", "豼"}
            Case "剽", "慓"
                strGW = {"剽", "慓"}
            Case "苹", "蘋"
                strGW = {"苹", "蘋"}
            Case "屏", "塀"
                strGW = {"屏", "塀"}
            Case "憑", "凭"
                strGW = {"憑", "凭"}
            Case "僕", "仆"
                strGW = {"僕", "仆"}
            Case "朴", "樸"
                strGW = {"朴", "樸"}
            Case "凄", "淒", "悽"
                strGW = {"凄", "淒", "悽"}
            Case "棲", "栖"
                strGW = {"棲", "栖"}
            Case "棋", "碁", "棊"
                strGW = {"棋", "碁", "棊"}
            Case "千", "韆"
                strGW = {"千", "韆"}
            Case "籤", "簽", "箋"
                strGW = {"籤", "簽", "箋"}
            Case "槍", "鎗", "鑓"
                strGW = {"槍", "鎗", "鑓"}
            Case "牆", "墻"
                strGW = {"牆", "墻"}
            Case "秋", "穐", "鞦"
                strGW = {"秋", "穐", "鞦"}
            Case "鰍", "鰌", "遒"
                strGW = {"鰍", "鰌", "遒"}
            Case "球", "毬"
                strGW = {"球", "毬"}
            Case "曲", "麹"
                strGW = {"曲", "麹"}
            Case "駆", "駈"
                strGW = {"駆", "駈"}
            Case "巻", "捲"
                strGW = {"巻", "捲"}
            Case "却", "卻"
                strGW = {"却", "卻"}
            Case "繞", "遶"
                strGW = {"繞", "遶"}
            Case "妊", "姙"
                strGW = {"妊", "姙"}
            Case "衽", "袵"
                strGW = {"衽", "袵"}
            Case "靱", "靭"
                strGW = {"靱", "靭"}
            Case "溶", "熔", "鎔"
                strGW = {"溶", "熔", "鎔"}
            Case "肉", "宍"
                strGW = {"肉", "宍"}
            Case "込", "迂", "紆"
                strGW = {"込", "迂", "紆"}
            Case "蕊", "蘂"
                strGW = {"蕊", "蘂"}
            Case "洒", "灑"
                strGW = {"洒", "灑"}
            Case "鰓", "腮", "顋"
                strGW = {"鰓", "腮", "顋"}
            Case "傘", "繖"
                strGW = {"傘", "繖"}
            Case "舎", "捨"
                strGW = {"舎", "捨"}
            Case "懾", "慴"
                strGW = {"懾", "慴"}
            Case "沈", "瀋"
                strGW = {"沈", "瀋"}
            ' The other four-member group. Passing "升" gives {"昇", "陞", "枡", "升"}, with Length 4
            ' and the input at index 3. No clause in this table lists more than four characters.
            Case "昇", "陞", "枡", "升"
                strGW = {"昇", "陞", "枡", "升"}
            Case "虱", "蝨"
                strGW = {"虱", "蝨"}
            Case "屍", "尸"
                strGW = {"屍", "尸"}
            Case "食", "喰"
                strGW = {"食", "喰"}
            Case "飾", "餝"
                strGW = {"飾", "餝"}
            Case "疎", "疏"
                strGW = {"疎", "疏"}
            Case "術", "朮"
                strGW = {"術", "朮"}
            Case "竪", "豎"
                strGW = {"竪", "豎"}
            Case "滝", "瀧"
                strGW = {"滝", "瀧"}
            Case "嗽", "漱"
                strGW = {"嗽", "漱"}
            Case "廝", "厮"
                strGW = {"廝", "厮"}
            Case "価", "似"
                strGW = {"価", "似"}
            Case "松", "鬆"
                strGW = {"松", "鬆"}
            Case "捜", "蒐"
                strGW = {"捜", "蒐"}
            Case "藪", "薮"
                strGW = {"藪", "薮"}
            Case "蘇", "甦"
                strGW = {"蘇", "甦"}
            Case "遡", "溯", "泝"
                strGW = {"遡", "溯", "泝"}
            Case "筍", "笋"
                strGW = {"筍", "笋"}
            Case "台", "颱", "臺"
                strGW = {"台", "颱", "臺"}
            Case "壜", "壇"
                strGW = {"壜", "壇"}
            Case "嘆", "歎"
                strGW = {"嘆", "歎"}
            Case "濤", "涛"
                strGW = {"濤", "涛"}
            Case "梼", "檮"
                strGW = {"梼", "檮"}
            Case "体", "躰"
                strGW = {"体", "躰"}
            Case "畑", "畠"
                strGW = {"畑", "畠"}
            Case "鉄", "銕"
                strGW = {"鉄", "銕"}
            Case "聴", "听"
                strGW = {"聴", "听"}
            Case "塗", "荼"
                strGW = {"塗", "荼"}
            Case "豚", "豕"
                strGW = {"豚", "豕"}
            Case "託", "托"
                strGW = {"託", "托"}
            Case "楕", "橢"
                strGW = {"楕", "橢"}
            Case "拓", "搨"
                strGW = {"拓", "搨"}
            Case "玩", "翫"
                strGW = {"玩", "翫"}
            Case "挽", "輓"
                strGW = {"挽", "輓"}
            Case "瓮", "甕"
                strGW = {"瓮", "甕"}
            Case "無", "无"
                strGW = {"無", "无"}
            Case "晰", "皙"
                strGW = {"晰", "皙"}
            Case "谿", "渓"
                strGW = {"谿", "渓"}
            Case "席", "蓆"
                strGW = {"席", "蓆"}
            Case "仙", "僊"
                strGW = {"仙", "僊"}
            Case "鮮", "尠"
                strGW = {"鮮", "尠"}
            Case "弦", "絃"
                strGW = {"弦", "絃"}
            Case "銜", "啣"
                strGW = {"銜", "啣"}
            Case "鹹", "咸"
                strGW = {"鹹", "咸"}
            Case "険", "嶮"
                strGW = {"険", "嶮"}
            Case "向", "嚮"
                strGW = {"向", "嚮"}
            Case "効", "傚"
                strGW = {"効", "傚"}
            Case "笑", "咲"
                strGW = {"笑", "咲"}
            Case "脇", "脅"
                strGW = {"脇", "脅"}
            Case "紲", "絏"
                strGW = {"紲", "絏"}
            Case "心", "芯"
                strGW = {"心", "芯"}
            Case "裄", "絎"
                strGW = {"裄", "絎"}
            Case "幸", "倖"
                strGW = {"幸", "倖"}
            Case "凶", "兇"
                strGW = {"凶", "兇"}
            Case "繍", "綉"
                strGW = {"繍", "綉"}
            Case "須", "鬚"
                strGW = {"須", "鬚"}
            Case "婿", "壻", "聟"
                strGW = {"婿", "壻", "聟"}
            Case "嗅", "嚊"
                strGW = {"嗅", "嚊"}
            Case "喧", "諠"
                strGW = {"喧", "諠"}
            Case "熏", "燻"
                strGW = {"熏", "燻"}
            Case "錏", "鐚"
                strGW = {"錏", "鐚"}
            Case "訝", "冴"
                strGW = {"訝", "冴"}
            Case "咽", "嚥"
                strGW = {"咽", "嚥"}
            Case "煙", "烟"
                strGW = {"煙", "烟"}
            Case "岩", "巌"
                strGW = {"岩", "巌"}
            Case "筵", "莚"
                strGW = {"筵", "莚"}
            Case "檐", "簷"
                strGW = {"檐", "簷"}
            Case "宴", "讌"
                strGW = {"宴", "讌"}
            Case "雁", "鴈"
                strGW = {"雁", "鴈"}
            Case "贋", "偐"
                strGW = {"贋", "偐"}
            Case "痒", "癢"
                strGW = {"痒", "癢"}
            Case "薬", "葯"
                strGW = {"薬", "葯"}
            Case "野", "埜"
                strGW = {"野", "埜"}
            Case "葉", "叶"
                strGW = {"葉", "叶"}
            Case "壱", "弌"
                strGW = {"壱", "弌"}
            Case "礒", "埼", "碕"
                strGW = {"礒", "埼", "碕"}
            Case "刈", "苅"
                strGW = {"刈", "苅"}
            Case "翳", "殪"
                strGW = {"翳", "殪"}
            Case "堙", "湮"
                strGW = {"堙", "湮"}
            Case "淫", "婬"
                strGW = {"淫", "婬"}
            Case "鴬", "鶯"
                strGW = {"鴬", "鶯"}
            Case "蠅", "蝿"
                strGW = {"蠅", "蝿"}
            Case "穎", "頴"
                strGW = {"穎", "頴"}
            Case "怺", "慂"
                strGW = {"怺", "慂"}
            Case "涌", "湧"
                strGW = {"涌", "湧"}
            Case "詠", "咏"
                strGW = {"詠", "咏"}
            Case "遊", "游"
                strGW = {"遊", "游"}
            Case "祐", "佑"
                strGW = {"祐", "佑"}
            Case "余", "餘"
                strGW = {"余", "餘"}
            Case "於", "于"
                strGW = {"於", "于"}
            Case "与", "與"
                strGW = {"与", "與"}
            Case "欲", "慾"
                strGW = {"欲", "慾"}
            Case "御", "禦"
                strGW = {"御", "禦"}
            Case "癒", "愈"
                strGW = {"癒", "愈"}
            Case "鬱", "欝", "郁"
                strGW = {"鬱", "欝", "郁"}
            Case "鳶", "鴟", "鵄"
                strGW = {"鳶", "鴟", "鵄"}
            Case "鋺", "椀", "碗"
                strGW = {"鋺", "椀", "碗"}
            Case "園", "薗"
                strGW = {"園", "薗"}
            Case "願", "愿"
                strGW = {"願", "愿"}
            Case "岳", "嶽"
                strGW = {"岳", "嶽"}
            Case "芸", "藝"
                strGW = {"芸", "藝"}
            Case "雲", "云"
                strGW = {"雲", "云"}
            Case "韻", "韵"
                strGW = {"韻", "韵"}
            Case "賛", "讃"
                strGW = {"賛", "讃"}
            Case "贓", "賍"
                strGW = {"贓", "賍"}
            Case "奘", "弉"
                strGW = {"奘", "弉"}
            Case "噪", "譟"
                strGW = {"噪", "譟"}
            Case "竈", "竃"
                strGW = {"竈", "竃"}
            Case "曾", "曽"
                strGW = {"曾", "曽"}
            Case "札", "箚"
                strGW = {"札", "箚"}
            Case "沾", "霑"
                strGW = {"沾", "霑"}
            Case "棹", "櫂"
                strGW = {"棹", "櫂"}
            Case "珍", "珎"
                strGW = {"珍", "珎"}
            Case "砧", "碪"
                strGW = {"砧", "碪"}
            Case "争", "諍"
                strGW = {"争", "諍"}
            Case "徴", "征"
                strGW = {"徴", "征"}
            Case "蹠", "跖"
                strGW = {"蹠", "跖"}
            ' Three members. Passing "祗" gives {"只", "隻", "祗"}, and the returned order follows
            ' this list rather than the order in which callers happen to query.
            Case "只", "隻", "祗"
                strGW = {"只", "隻", "祗"}
            Case "址", "阯"
                strGW = {"址", "阯"}
            Case "志", "誌"
                strGW = {"志", "誌"}
            Case "致", "緻"
                strGW = {"致", "緻"}
            Case "稚", "穉"
                strGW = {"稚", "穉"}
            Case "製", "制"
                strGW = {"製", "制"}
            Case "膣", "腟"
                strGW = {"膣", "腟"}
            Case "鍾", "鐘"
                strGW = {"鍾", "鐘"}
            Case "塚", "冢"
                strGW = {"塚", "冢"}
            Case "周", "週"
                strGW = {"周", "週"}
            Case "帚", "箒"
                strGW = {"帚", "箒"}
            Case "胄", "冑"
                strGW = {"胄", "冑"}
            Case "猪", "豬"
                strGW = {"猪", "豬"}
            Case "注", "註"
                strGW = {"注", "註"}
            Case "筑", "築"
                strGW = {"筑", "築"}
            Case "磚", "甎"
                strGW = {"磚", "甎"}
            Case "荘", "庄"
                strGW = {"荘", "庄"}
            Case "準", "准"
                strGW = {"準", "准"}
            Case "諮", "咨"
                strGW = {"諮", "咨"}
            Case "姉", "姐"
                strGW = {"姉", "姐"}
            Case "眥", "眦"
                strGW = {"眥", "眦"}
            Case "棕", "椶"
                strGW = {"棕", "椶"}
            Case "踪", "蹤"
                strGW = {"踪", "蹤"}
            Case "嘴", "觜"
                strGW = {"嘴", "觜"}
            ' Last listed group before the fallback. A new group can be added as its own clause
            ' anywhere above Case Else, because clause position matters only when a character
            ' appears in more than one clause.
            Case "枠", "樺"
                strGW = {"枠", "樺"}
            ' Reached by every string not found in any list: characters outside the table, strings
            ' longer than one character, and the empty string.
            Case Else
                ' Wraps the input in a one-element array so that callers can loop over strGW the
                ' same way whether or not a group was found. For example, "A" gives {"A"} with
                ' Length 1.
                strGW = {str}
                ' Set only here. Because every listed group has at least two members, Length 1 and
                ' a True flag always occur together after a call, so callers can test either one.
                uGWflag = True
        End Select
    End Sub
End Module
