''' <summary>
''' Converts between text and a space-separated hex byte encoding. One byte picks a character from
''' d0; a lead byte D1 to DA plus a second byte picks one from d1 to da; E0 to E3 and F4 become
''' bracketed tags; F8 is a line break and FE ends an entry. charConv decodes an entry's hex to
''' text, first expanding its F0 to F3 back-references by copying earlier bytes out of the file
''' buffer. charDeconv encodes text back to hex by searching the tables in a fixed order.
''' charDeconv2 then rewrites the entries of a ClsData back to back, turning repeated runs of four
''' or more bytes into three-byte back-references in the format charConv reads, so the two must
''' change together.
''' </summary>
Module LibCharConvert

    '(文字コードConv)↓↓↓============================================
    Private d0(,) As String = New String(15, 15) {{"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F"}, {"G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V"}, {"W", "X", "Y", "Z", "a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l"}, {"m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "ぁ", "あ"}, {"ぃ", "い", "ぅ", "う", "ぇ", "え", "ぉ", "お", "か", "が", "き", "ぎ", "く", "ぐ", "け", "げ"}, {"こ", "ご", "さ", "ざ", "し", "じ", "す", "ず", "せ", "ぜ", "そ", "ぞ", "た", "だ", "ち", "兎"}, {"っ", "つ", "づ", "て", "で", "と", "ど", "な", "に", "ぬ", "ね", "の", "は", "ば", "ぱ", "ひ"}, {"び", "ぴ", "ふ", "ぶ", "ぷ", "へ", "べ", "ぺ", "ほ", "ぼ", "ぽ", "ま", "み", "む", "め", "も"}, {"ゃ", "や", "ゅ", "ゆ", "ょ", "よ", "ら", "り", "る", "れ", "ろ", "ゎ", "わ", "綺", "紳", "を"}, {"ん", "ァ", "ア", "ィ", "イ", "ゥ", "ウ", "ェ", "エ", "ォ", "オ", "カ", "ガ", "キ", "ギ", "ク"}, {"グ", "ケ", "ゲ", "コ", "ゴ", "サ", "ザ", "シ", "ジ", "ス", "ズ", "セ", "ゼ", "ソ", "ゾ", "タ"}, {"ダ", "チ", "♪", "ッ", "ツ", "＊", "テ", "デ", "ト", "ド", "ナ", "ニ", "ヌ", "ネ", "ノ", "ハ"}, {"バ", "パ", "ヒ", "ビ", "ピ", "フ", "ブ", "プ", "ヘ", "ベ", "ペ", "ホ", "ボ", "ポ", "マ", "ミ"}, {"", "D1", "D2", "D3", "D4", "D5", "D6", "D7", "D8", "D9", "DA", "", "", "", "", ""}, {"E0", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"F0", "F1", "F2", "F3", "F4", "", "", "", vbCrLf, "", ChrW(12288), "", "", "", "FE", ""}}
    ''' <summary>
    ''' d1 is the page chosen by lead byte D1 and is indexed by the second byte the same way as d0.
    ''' Rows D to F are blank, so second bytes D0 to FF give no text, and the same layout holds for
    ''' d2 to da.
    ''' </summary>
    Private d1(,) As String = New String(15, 15) {{"ム", "メ", "モ", "ャ", "ヤ", "ュ", "ユ", "ョ", "ヨ", "ラ", "リ", "ル", "レ", "ロ", "ヮ", "ワ"}, {"⇒", "＊", "ヲ", "ン", "ヴ", "ヵ", "ヶ", "ー", "「", "、", "！", "…", "。", "－", "＋", "×"}, {"÷", "∩", "∪", "＝", "≠", "＞", "＜", "≧", "≦", "＊", "＊", "＊", "＊", "＊", "＊", "＊"}, {"＊", "＊", "＊", "剣", "一", "乙", "七", "丁", "九", "了", "憎", "人", "入", "八", "刀", "力"}, {"十", "下", "三", "上", "丈", "万", "与", "久", "丸", "乞", "也", "亡", "凡", "刃", "千", "飯"}, {"土", "士", "夕", "大", "女", "子", "寸", "小", "山", "川", "工", "己", "干", "弓", "々", "油"}, {"祭", "奇", "跡", "演", "不", "中", "了", "五", "互", "井", "介", "仇", "今", "仁", "内", "元"}, {"公", "六", "円", "冗", "凶", "切", "分", "匂", "化", "巨", "匹", "午", "厄", "双", "反", "友"}, {"太", "天", "少", "幻", "引", "心", "戸", "手", "支", "文", "斗", "方", "日", "月", "木", "欠"}, {"止", "比", "毛", "水", "火", "爪", "父", "片", "牛", "犬", "王", "健", "康", "肌", "犯", "屍"}, {"敗", "我", "登", "録", "丘", "世", "主", "以", "仕", "仙", "他", "代", "付", "令", "兄", "写"}, {"処", "出", "加", "包", "北", "半", "占", "去", "収", "可", "功", "句", "古", "号", "史", "司"}, {"召", "台", "右", "四", "囚", "圧", "冬", "外", "央", "失", "奴", "尻", "左", "市", "布", "平"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    Private d2(,) As String = New String(15, 15) {{"幼", "広", "必", "打", "払", "旧", "札", "本", "末", "未", "正", "民", "永", "氷", "牙", "玉"}, {"甘", "生", "用", "田", "甲", "申", "由", "白", "皮", "目", "矢", "石", "示", "礼", "穴", "立"}, {"込", "辺", "階", "激", "両", "争", "交", "仮", "会", "件", "全", "伝", "光", "充", "先", "兆"}, {"共", "再", "刑", "印", "危", "各", "吉", "吸", "叫", "向", "合", "吐", "同", "名", "因", "回"}, {"団", "在", "地", "壮", "多", "好", "字", "存", "安", "守", "年", "式", "当", "成", "曲", "旬"}, {"早", "有", "次", "死", "気", "汚", "汗", "灰", "糸", "羊", "羽", "耳", "肉", "自", "至", "舌"}, {"色", "虫", "血", "行", "衣", "西", "仲", "詳", "貢", "秩", "序", "尊", "認", "赤", "良", "組"}, {"織", "家", "評", "域", "串", "乱", "亜", "位", "何", "作", "住", "体", "低", "伯", "伴", "余"}, {"児", "兵", "冷", "初", "判", "別", "利", "助", "努", "却", "即", "囲", "告", "吹", "呆", "声"}, {"売", "妙", "妖", "完", "対", "局", "尾", "巫", "希", "形", "応", "忌", "志", "忘", "快", "戒"}, {"戻", "技", "抗", "扱", "択", "投", "攻", "杉", "杖", "束", "材", "来", "汲", "決", "沈", "沌"}, {"没", "状", "狂", "男", "系", "花", "見", "角", "言", "足", "身", "近", "防", "条", "床", "縦"}, {"渾", "裏", "迎", "読", "並", "乳", "価", "使", "具", "刻", "制", "効", "取", "受", "呼", "周"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    Private d3(,) As String = New String(15, 15) {{"呪", "味", "命", "固", "国", "官", "実", "宝", "定", "岩", "府", "彼", "念", "性", "怖", "所"}, {"担", "抵", "抱", "放", "斧", "易", "昏", "昇", "明", "肩", "服", "果", "東", "枚", "武", "歩"}, {"毒", "泥", "法", "炎", "版", "物", "的", "直", "知", "祈", "空", "突", "者", "英", "苦", "邪"}, {"金", "長", "門", "阿", "雨", "責", "非", "青", "沼", "城", "練", "唱", "独", "況", "進", "港"}, {"町", "傷", "唯", "商", "乗", "係", "信", "保", "削", "前", "南", "厚", "咲", "品", "型", "変"}, {"契", "威", "姿", "専", "封", "単", "巻", "度", "後", "指", "待", "律", "怒", "持", "映", "星"}, {"冑", "染", "柱", "段", "泉", "海", "活", "浄", "洞", "点", "牲", "狩", "界", "発", "相", "盾"}, {"砂", "祝", "神", "紅", "約", "美", "耐", "草", "計", "負", "軍", "送", "退", "追", "逃", "迷"}, {"重", "限", "面", "革", "音", "風", "飛", "食", "首", "香", "荒", "屋", "拾", "口", "洋", "貿"}, {"拠", "展", "谷", "斜", "候", "借", "値", "倒", "倍", "冥", "凍", "剛", "員", "臂", "埋", "害"}, {"容", "射", "将", "島", "差", "師", "帯", "座", "弱", "修", "恐", "恵", "息", "恋", "扇", "速"}, {"振", "料", "旅", "時", "書", "胸", "能", "脈", "格", "核", "根", "桁", "殺", "消", "浮", "流"}, {"涙", "烈", "特", "珠", "疾", "真", "眠", "称", "秘", "粉", "級", "素", "紋", "般", "財", "起"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    Private d4(,) As String = New String(15, 15) {{"造", "通", "酒", "配", "閃", "陥", "降", "除", "馬", "骨", "高", "鬼", "竜", "破", "耗", "原"}, {"宅", "建", "炭", "坑", "側", "兜", "動", "寄", "宿", "巣", "常", "強", "張", "御", "得", "悪"}, {"授", "接", "探", "描", "教", "断", "族", "望", "械", "混", "済", "深", "清", "猫", "猛", "率"}, {"球", "現", "理", "産", "異", "盗", "眼", "移", "章", "笛", "経", "虚", "術", "袋", "訪", "転"}, {"部", "陸", "魚", "鳥", "黄", "黒", "険", "終", "雪", "捨", "居", "雑", "紀", "都", "街", ""}, {"塞", "爵", "州", "肥", "偉", "備", "喚", "喰", "善", "堅", "場", "堕", "奥", "寒", "属", "嵐"}, {"幅", "帽", "弾", "復", "悲", "換", "揮", "揺", "散", "最", "晶", "晴", "替", "普", "期", "極"}, {"森", "棒", "温", "渦", "減", "湖", "湿", "焼", "煮", "然", "無", "琴", "痛", "着", "短", "程"}, {"等", "結", "絶", "統", "葬", "葉", "落", "蛮", "装", "裂", "補", "詞", "象", "貯", "超", "軽"}, {"軸", "運", "道", "遊", "開", "間", "陽", "集", "雄", "雲", "項", "順", "番", "沃", "閉", "庭"}, {"骸", "堀", "園", "築", "催", "勢", "塊", "夢", "愛", "意", "慈", "戦", "数", "暗", "腹", "楽"}, {"殿", "漢", "源", "準", "漠", "減", "溶", "照", "鍾", "福", "窟", "置", "義", "聖", "解", "該"}, {"話", "較", "鉄", "隕", "雷", "頑", "飾", "鼓", "違", "路", "執", "務", "室", "侯", "謁", "宮"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    Private d5(,) As String = New String(15, 15) {{"砦", "権", "塔", "逐", "像", "塵", "増", "奪", "態", "構", "槍", "模", "歌", "獄", "種", "竪"}, {"算", "精", "聞", "蓋", "製", "複", "説", "豪", "踊", "適", "酸", "銀", "銃", "関", "障", "魂"}, {"鳴", "境", "妃", "考", "器", "導", "影", "撃", "敵", "標", "潜", "熱", "確", "窮", "範", "線"}, {"編", "舞", "蔵", "衝", "誰", "調", "賛", "輝", "輪", "選", "鋭", "震", "霊", "黙", "輸", "廊"}, {"排", "純", "彫", "髪", "壊", "操", "樹", "獣", "磨", "薄", "薬", "賢", "避", "錬", "頭", "龍"}, {"犠", "翼", "闇", "整", "優", "壁", "機", "環", "覧", "廷", "朝", "晩", "奏", "和", "駆", "飼"}, {"招", "捧", "誓", "眺", "瞬", "簡", "臨", "鎧", "鎮", "鎌", "闘", "難", "類", "騎", "験", "羅"}, {"覇", "護", "響", "魔", "病", "伏", "茂", "湾", "崖", "野", "林", "峡", "帰", "昔", "墓", "遺"}, {"壇", "層", "噴", "煙", "積", "満", "踏", "乾", "燥", "浅", "液", "澄", "灼", "粧", "敷", "詰"}, {"隠", "岸", "緑", "譲", "質", "採", "珍", "柔", "芸", "玩", "際", "植", "沿", "汁", "畔", "委"}, {"節", "脂", "泌", "徹", "船", "箱", "達", "管", "鍵", "貝", "含", "堆", "粒", "鉱", "符", "沢"}, {"岳", "針", "塗", "承", "夜", "狭", "密", "徴", "灯", "警", "銅", "施", "創", "枯", "幹", "渡"}, {"崩", "隙", "感", "漂", "鎚", "勇", "訴", "哀", "若", "賊", "老", "慕", "蛇", "背", "握", "踵"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    Private d6(,) As String = New String(15, 15) {{"蜜", "剥", "底", "軟", "盤", "茎", "絡", "樽", "貴", "飲", "資", "二", "始", "続", "画", "個"}, {"庫", "設", "更", "残", "店", "欲", "買", "押", "姉", "嬉", "紹", "派", "遣", "要", "竹", "証"}, {"廃", "役", "割", "鋼", "蓮", "崇", "爆", "腰", "膚", "職", "履", "燃", "静", "治", "様", "禁"}, {"隣", "規", "融", "語", "停", "量", "腕", "急", "魅", "殊", "侵", "砕", "電", "覚", "表", "事"}, {"総", "購", "新", "記", "検", "索", "訓", "思", "連", "情", "拡", "縮", "括", "板", "妨", "越"}, {"及", "傾", "誉", "愚", "許", "訳", "俺", "災", "討", "卑", "劣", "郎", "似", "私", "恨", "君"}, {"貫", "臆", "逝", "故", "郷", "刹", "那", "溺", "償", "供", "慢", "救", "僅", "怯", "誇", "勝"}, {"談", "笑", "悟", "届", "裁", "貨", "鎖", "汝", "返", "蘇", "悠", "報", "豊", "嘆", "洗", "虔"}, {"捕", "醜", "願", "緩", "胞", "鐘", "淵", "誘", "漆", "幾", "瞳", "車", "如", "厳", "営", "継"}, {"栄", "巡", "紛", "婚", "姻", "奨", "励", "煽", "宣", "庇", "損", "拒", "否", "渋", "陣", "枢"}, {"卿", "虐", "旗", "拗", "第", "額", "区", "寂", "週", "惨", "劇", "促", "領", "粛", "撤", "問"}, {"題", "策", "謀", "賞", "懸", "輩", "惑", "讐", "論", "挟", "棟", "略", "梁", "墟", "繰", "焦"}, {"掌", "頼", "綱", "求", "駐", "留", "被", "嫁", "Ⅵ", "稼", "請", "伺", "憤", "懣", "逆", "離"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    Private d7(,) As String = New String(15, 15) {{"想", "皆", "測", "業", "狙", "走", "過", "夫", "頃", "驚", "愕", "才", "娘", "疲", "渇", "端"}, {"為", "富", "裕", "縛", "殴", "咬", "援", "鈍", "芝", "叔", "荷", "玄", "添", "腐", "奈", "奮"}, {"抜", "遅", "繁", "博", "覆", "提", "箇", "販", "委", "秒", "嫌", "閥", "宗", "暴", "穏", "均"}, {"把", "途", "基", "育", "汎", "忠", "糧", "秀", "膠", "任", "識", "学", "逐", "距", "僧", "侶"}, {"衝", "凌", "胴", "粘", "挙", "述", "視", "諸", "疎", "答", "顔", "参", "飽", "露", "孤", "袂"}, {"隷", "弟", "困", "挫", "折", "勉", "疑", "緒", "泣", "尽", "悔", "征", "誕", "注", "肝", "棄"}, {"遠", "挑", "則", "例", "淡", "費", "便", "煩", "馴", "頻", "習", "践", "借", "虎", "僕", "親"}, {"歓", "傭", "謝", "暑", "納", "皇", "帝", "諜", "罪", "卒", "赦", "詮", "是", "致", "罠", "携"}, {"監", "怠", "駄", "蓄", "釣", "祖", "縁", "雇", "褒", "牢", "喜", "抑", "翁", "傍", "賭", "誠"}, {"牧", "聡", "衛", "隊", "仰", "躍", "督", "赴", "彩", "細", "到", "辛", "呂", "揆", "幸", "埒"}, {"朽", "預", "研", "究", "興", "虜", "款", "冒", "涜", "脳", "誤", "克", "憶", "隅", "働", "渉"}, {"豚", "屈", "叩", "叶", "吃", "観", "給", "偵", "察", "奉", "政", "暮", "襲", "労", "休", "案"}, {"享", "貪", "怨", "詫", "畜", "酷", "毎", "賠", "筈", "幽", "愁", "塩", "試", "図", "婆", "庁"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    Private d8(,) As String = New String(15, 15) {{"麗", "垢", "績", "母", "涯", "祥", "浪", "省", "推", "網", "斥", "捜", "敢", "卓", "怪", "齢"}, {"辱", "准", "院", "盛", "席", "筋", "延", "儀", "氏", "敬", "批", "恥", "党", "株", "歴", "歯"}, {"拉", "協", "妥", "愉", "沖", "悩", "亭", "房", "浸", "頂", "恩", "舵", "狡", "猾", "妹", "這"}, {"阻", "昨", "春", "衆", "拝", "堪", "忍", "屁", "雫", "横", "弔", "朱", "巧", "悶", "翌", "慎"}, {"社", "甚", "胆", "坊", "客", "沙", "汰", "幕", "柄", "懇", "腑", "就", "掲", "罰", "盟", "益"}, {"欺", "懐", "璧", "慮", "講", "寝", "雰", "華", "曽", "樵", "科", "姦", "猟", "曜", "浜", "勃"}, {"航", "狐", "謎", "卵", "校", "寡", "析", "盲", "峙", "嫉", "妬", "侍", "脱", "依", "企", "託"}, {"墜", "憂", "諾", "還", "掃", "籍", "臣", "迫", "捉", "糾", "貧", "慣", "景", "査", "控", "併"}, {"麻", "酔", "鯨", "村", "往", "侮", "偽", "徒", "脅", "茶", "痕", "斐", "凄", "摂", "課", "綻"}, {"昼", "贈", "勘", "縦", "柳", "猊", "迅", "滴", "拷", "傘", "改", "脆", "弁", "審", "俗", "蔑"}, {"采", "叱", "悼", "莫", "煉", "遮", "浴", "歪", "甦", "劫", "惰", "寞", "冠", "濯", "河", "咆"}, {"哮", "智", "此", "呵", "妻", "釈", "踪", "辞", "冤", "朗", "誌", "典", "孔", "嬢", "列", "些"}, {"維", "杯", "粋", "摘", "締", "閣", "掛", "紺", "舎", "衰", "墳", "扉", "肢", "陛", "喪", "絆"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    ''' <summary>
    ''' Cells C0 and C1 both hold a double quote ("""" is one quote character). Because charDeconv's
    ''' scan lets a later column replace an earlier match, a typed quote encodes as D9 C1.
    ''' </summary>
    Private d9(,) As String = New String(15, 15) {{"伐", "拘", "咤", "百", "挨", "拶", "奸", "弄", "拭", "措", "婦", "池", "著", "触", "偶", "堂"}, {"掻", "刺", "暫", "郊", "旨", "肖", "胎", "慄", "献", "郵", "京", "佐", "抽", "戴", "紙", "禍"}, {"垂", "軌", "溝", "崎", "匡", "某", "絵", "盆", "渾", "裏", "迎", "読", "並", "乳", "価", "使"}, {"郭", "寺", "穀", "倉", "滝", "峠", "疑", "鶏", "碑", "潰", "祷", "鼠", "瞳", "菊", "螺", "鈿"}, {"詩", "拳", "波", "斬", "勧", "蔦", "塑", "稲", "縫", "捻", "嚇", "晄", "桜", "猪", "鼻", "臭"}, {"菌", "囁", "瀕", "躱", "咏", "獲", "徐", "陰", "詠", "群", "暖", "硬", "貨", "棍", "伸", "透"}, {"噂", "儲", "獅", "飢", "副", "蜃", "楼", "壱", "弐", "砲", "鉾", "蟹", "秤", "蠍", "羯", "瓶"}, {"坂", "斡", "旋", "歳", "隻", "邦", "掘", "遭", "遇", "霧", "悦", "酬", "絨", "毯", "橋", "癒"}, {"髭", "矛", "絹", "鉢", "靴", "焉", "弦", "穂", "尖", "吟", "轄", "鴎", "漁", "館", "礁", "壌"}, {"穫", "夏", "逸", "舶", "畏", "匠", "窓", "艇", "泊", "棺", "篭", "哨", "麦", "募", "渓", "云"}, {"農", "拐", "呻", "姫", "恒", "据", "孵", "唾", "滑", "胃", "芽", "尋", "呑", "枝", "梟", "載"}, {"鏡", "彷", "仏", "須", "搭", "∞", "．", "＆", "％", "○", "←", "→", "・", "：", "（", "）"}, {"""", """", "『", "』", "」", "～", "／", "△", "□", "？", "", "Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ", "Ⅴ"}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    ''' <summary>
    ''' In da only cells 0D to 77 hold text, and 74 to 77 are "＊". Every other second byte after DA
    ''' decodes to nothing.
    ''' </summary>
    Private da(,) As String = New String(15, 15) {{"", "", "", "", "", "", "", "", "", "", "", "", "", "脚", "后", "蟄"}, {"税", "亮", "塀", "囮", "邸", "昴", "曹", "傑", "覗", "訂", "嘘", "瞑", "脆", "傲", "洛", "養"}, {"馳", "遁", "泡", "痴", "僭", "妾", "儚", "駅", "浦", "既", "腸", "刈", "姓", "凱", "喋", "伊"}, {"賀", "烙", "誅", "賤", "嗅", "讀", "牡", "挿", "筆", "艘", "遥", "溢", "撹", "掴", "貶", "捏"}, {"貌", "騙", "膳", "暦", "湯", "免", "又", "濃", "錯", "磁", "唸", "箔", "兼", "聴", "繋", "稚"}, {"旺", "釘", "函", "徹", "妄", "炸", "惚", "娯", "径", "披", "瀬", "潮", "雅", "窺", "贄", "裔"}, {"醒", "譚", "裸", "傀", "儡", "詔", "勅", "滞", "搾", "症", "睛", "旦", "忙", "眷", "抹", "幣"}, {"潔", "忽", "厭", "惹", "＊", "＊", "＊", "＊", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}}
    ''' <summary>
    ''' Decodes one entry. data supplies the entry's bytes as hex strings, and buf is the whole
    ''' file, read only to expand back-references. A first pass replaces each F0 to F3 reference
    ''' with the bytes it points to. A second pass maps the flattened bytes to text through the
    ''' tables and tags.
    ''' </summary>
    Function charConv(data As ClsDataCommon, buf As Byte()) As String
        Dim txt As String = ""
        Dim param As String() = data.getParamHexStrSplit()
        Dim newParam() As String
        Dim str As String = ""
        Dim f As Boolean = False
        Dim cnt As Integer = 0
        Dim head As String
        Dim dtlen As Integer
        Dim addr As Double
        Dim ftAddr As Double
        Dim cnvStr As String
        Dim a, b, c As Integer


        For i = 0 To param.Length - 1
            head = param(i)
            ' A reference is three bytes: the lead F0 to F3, then a byte whose high digit carries
            ' part of the length and whose low digit carries the distance divided by 254, then the
            ' distance modulo 254. It reads i + 1 and i + 2, so two bytes must follow it.
            If head = "F0" Or head = "F1" Or head = "F2" Or head = "F3" Then
                a = ToDoubleHex(Right(param(i), 1))
                b = ToDoubleHex(param(i + 1))
                c = ToDoubleHex(param(i + 2))
                ' Length = lead's low digit × 8 + b's high digit ÷ 2 + 4. For F0 42 02, a = 0, b =
                ' 66 and c = 2, so the length is 0 + 4 / 2 + 4 = 6 and the distance is 2 × 254 + 2
                ' = 510. charDeconv2 always writes an even high digit, so the halving is exact.
                dtlen = (a * 8 + Math.Floor(b / 16) / 2 + 4)
                ftAddr = (b Mod 16) * 254 + c
                ' i still counts positions in the entry as stored, so data.getStartAddressDbl + i
                ' is this reference's file offset, and the source starts that distance before it.
                ' The source bytes are copied raw from buf and are not themselves expanded again.
                addr = data.getStartAddressDbl + i - ftAddr
                cnvStr = ""
                ' The source bytes are joined into one space-separated string and split back, so
                ' each byte becomes its own element of newParam.
                For j = addr To addr + dtlen - 1
                    cnvStr = cnvStr & ToStringHex(buf(j)) & " "
                Next
                ' Drops the trailing space so the Split below yields no empty last element.
                cnvStr = Mid(cnvStr, 1, cnvStr.Length - 1)
                For j = 0 To cnvStr.Split(" ").Length - 1
                    ' newParam grows by one element per byte, and ReDim Preserve keeps the bytes
                    ' already stored.
                    ReDim Preserve newParam(cnt)
                    newParam(cnt) = cnvStr.Split(" ")(j)
                    cnt = cnt + 1
                Next

                ' Skips the reference's two operand bytes, and the loop's own increment passes the
                ' next one.
                i = i + 2
            Else
                ' Every other byte, including FE and the operands of D1 to DA, E2 and E3, passes
                ' through unchanged to the second pass.
                ReDim Preserve newParam(cnt)
                newParam(cnt) = param(i)
                cnt = cnt + 1
            End If
        Next
        ' From here param is the expanded byte list, so its indexes no longer match file offsets.
        param = newParam

        For i = 0 To param.Length - 1
            cnvStr = param(i)
            Select Case cnvStr
                Case "DA"
                    ' The operand's first hex digit picks the row and its second digit the column,
                    ' so DA 1F decodes to da(1, 15) = "養". The lead and operand together give one
                    ' character, and i skips the operand.
                    str = da(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D9"
                    str = d9(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D8"
                    str = d8(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D7"
                    str = d7(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D6"
                    str = d6(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D5"
                    str = d5(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D4"
                    str = d4(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D3"
                    str = d3(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D2"
                    str = d2(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                Case "D1"
                    ' D1 works like DA: D1 1C gives d1(1, 12) = "。".
                    str = d1(ToDoubleHex(Left(param(i + 1), 1)), ToDoubleHex(Right(param(i + 1), 1)))
                    i = i + 1
                ' E0, E1 and F4 become fixed tags with no operand, and charDeconv turns the same
                ' tags back into these bytes.
                Case "E0"
                    str = "<M>"
                Case "E1"
                    str = "<U>"
                ' E2's and E3's operand bytes are kept as hex inside brackets, e.g. "<E>[05]" and
                ' "<F>[1A]". charDeconv reads the two digits back from this exact form.
                Case "E2"
                    str = "<E>[" & param(i + 1) & "]"
                    i = i + 1
                Case "E3"
                    str = "<F>[" & param(i + 1) & "]"
                    i = i + 1
                Case "F4"
                    str = "<R>"
                ' FE ends the entry and adds no text, so the returned string never contains the
                ' terminator.
                Case "FE"
                    str = ""
                Case Else
                    ' Any other byte goes through d0. A byte whose cell is blank, such as E4 or
                    ' FF, adds nothing, and F8 adds a CRLF.
                    str = d0(ToDoubleHex(Left(param(i), 1)), ToDoubleHex(Right(param(i), 1)))
            End Select
            txt = txt & str
        Next

        If f Then
            MsgBox("未定義の文字が設定されています。" & vbCrLf & "[" & txt & "]")
        End If
        Return txt
    End Function

    ''' <summary>
    ''' Encodes text one character at a time into space-separated hex tokens followed by "FE". A
    ''' character is looked up in d0 and then in d1 to da in that order, and the first table holding
    ''' it decides the code. Tags and CRLF are handled only when no table matches.
    ''' </summary>
    Function charDeconv(str As String) As String
        Dim txt As String = ""
        Dim c() As Char
        c = str.ToCharArray

        For i = 0 To c.Length - 1
            ' buf starts empty for every character, and it stays empty until some table matches.
            ' Each later table is searched only while it is still empty.
            Dim buf As String = ""
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        ' Exit For leaves only the row loop, so the column loop keeps scanning and
                        ' a match in a later column replaces buf. Since d0 is searched first, "＊"
                        ' at d0(11, 5) encodes as B5 even though d1 also holds it.
                        If c(i) = d0(k, j) Then
                            ' The row k becomes the high digit and the column j the low one, so
                            ' "R" at d0(1, 11) gives "1B ".
                            buf = ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d1(k, j) Then
                            ' Characters from the paged tables take two tokens, the lead byte and
                            ' then the cell, so "。" at d1(1, 12) gives "D1 1C ".
                            buf = "D1 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d2(k, j) Then
                            buf = "D2 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d3(k, j) Then
                            buf = "D3 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d4(k, j) Then
                            buf = "D4 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d5(k, j) Then
                            buf = "D5 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d6(k, j) Then
                            buf = "D6 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d7(k, j) Then
                            buf = "D7 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d8(k, j) Then
                            buf = "D8 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = d9(k, j) Then
                            buf = "D9 " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            If buf = "" Then
                For j = 0 To 15
                    For k = 0 To 15
                        If c(i) = da(k, j) Then
                            buf = "DA " & ToStringHex(k) & ToStringHex(j) & " "
                            Exit For
                        End If
                    Next
                Next
            End If
            ' Tags are recognised by the character after "<" only, one tag at each "<", and the
            ' closing ">" is skipped without being checked. Each i = i + 2 lands on ">", and the
            ' loop increment then passes it. A tag cut short by the end of the text is not read.
            If buf = "" Then
                If c(i) = "<" And i + 2 < c.Length Then
                    If c(i + 1) = "M" Then
                        buf = "E0 "
                        i = i + 2
                    ElseIf c(i + 1) = "U" Then
                        buf = "E1 "
                        i = i + 2
                    ' "<E>[xx]" and "<F>[xx]" are seven characters. The two hex digits sit at i + 4
                    ' and i + 5, and i + 6 lands on "]".
                    ElseIf c(i + 1) = "E" And i + 6 < c.Length Then
                        ' The two digits are copied as typed, so they become the E2 or E3 operand
                        ' exactly as charConv wrote them between the brackets.
                        buf = "E2 " & c(i + 4) & c(i + 5) & " "
                        i = i + 6
                    ElseIf c(i + 1) = "F" And i + 6 < c.Length Then
                        buf = "E3 " & c(i + 4) & c(i + 5) & " "
                        i = i + 6
                    ElseIf c(i + 1) = "R" Then
                        buf = "F4 "
                        i = i + 2
                    End If
                End If
                ' A CR followed by LF, as d0's F8 cell produces, becomes F8, and i skips the LF.
                ' After a tag, i already rests on the tag's last character, so this check is not
                ' reached with a CR then.
                If c(i) = vbCr Then
                    If c(i + 1) = vbLf Then
                        buf = "F8 "
                        i = i + 1
                    End If
                End If
            End If
            If buf = "" Then
                ' The character is reported and contributes no bytes, and encoding continues with
                ' the next character.
                MsgBox("文字を変換できませんでした。" & vbCrLf & "変換できなかった文字[" & c(i) & "]")
            End If
            txt = txt & buf
        Next
        ' Each token already ends with a space, so the terminator follows directly: "AB" gives "0A
        ' 0B FE".
        Return txt & "FE"
    End Function

    ''' <summary>
    ''' Re-encodes the entries of data in list order into compressed hex and updates each entry's
    ''' hex, start and end address in place. buf is the file as stored on disk.
    ''' </summary>
    Function charDeconv2(data As ClsData, flg As Boolean) As ClsData
        Dim buf As Byte() = readFile(data.getFolderPath & data.getFilePath)

        ' resBuf mirrors the new layout. It gets the bytes before data's start address from buf,
        ' and then each finished entry, so later entries can match against already rewritten
        ' output; only the match search reads it.
        Dim resBuf(buf.Length) As Byte
        For i = 0 To data.getStartAddressDbl - 1
            resBuf(i) = buf(i)
        Next
        For i = 0 To data.list.Length - 1
            Dim strData As String = ""
            Dim param As String() = data.list(i).getParamHexStrSplit
            Dim ftCnt As Integer = 0
            Dim conV As String
            Dim cnt As Integer

            ' With flg set, entry 1 keeps its current hex and gets no back-references. Its
            ' position and bytes are still updated after SKIP.
            If flg = True Then
                If i = 1 Then
                    strData = data.list(i).getParamHexStr
                    GoTo SKIP
                End If
            End If

            ' The last element is the entry's terminator. It is left out of matching and re-added
            ' as "FE" after the loop.
            For j = 0 To param.Length - 2
                conV = param(j)
                cnt = 0
                ' vAddr is where this byte will sit in the output. ftCnt is the number of bytes
                ' saved by earlier references in this entry, since each reference replaces cnt
                ' bytes with 3.
                Dim vAddr As Double = data.list(i).getStartAddressDbl + j - ftCnt
                ' Sources are searched from 5 to 4063 bytes back, nearest first, and not before
                ' the file's start. 4063 = 15 × 254 + 253, the largest distance the 4-bit count
                ' and c can hold. With base 254, c always stays below FE.
                For k = vAddr - 5 To Math.Max(vAddr - 4063, 0) Step -1
                    ' A match must end before the current entry's start, as resBuf gets this
                    ' entry's bytes only after SKIP, and may not include the entry's terminator.
                    ' It stops at 35 bytes, the longest length lead F3 can express (3 × 8 + 7 + 4).
                    Do While k + cnt < data.list(i).getStartAddressDbl
                        If param.Length - 1 > j + cnt Then
                            ' cnt counts how many consecutive bytes from j equal the output bytes
                            ' from k onward.
                            If param(j + cnt) = ToStringHex(resBuf(k + cnt)) Then
                                cnt = cnt + 1
                                If cnt = 35 Then
                                    Exit Do
                                End If
                            Else
                                Exit Do
                            End If
                        Else
                            Exit Do
                        End If
                    Loop

                    ' Four is the shortest run replaced, since a reference itself takes three
                    ' bytes. The nearest source with at least four matching bytes is taken, even
                    ' if a farther one would match more.
                    If cnt >= 4 Then
                        Dim dotLoc As Integer = (vAddr - k) Mod ToDoubleHex("FE")
                        Dim dotCnt As Double = Math.Floor((vAddr - k) / ToDoubleHex("FE"))
                        ' The length is stored as (cnt - 4) × 2 in two hex digits. The first digit
                        ' goes into the lead's low digit and the second into the high digit of the
                        ' next byte, so lengths 4 to 35 map to leads F0 to F3.
                        Dim dtLen As String = ToStringHex2((cnt - 4) * 2)
                        ' A 6-byte match 510 bytes back gives dotLoc = 510 mod 254 = 2, dotCnt = 2
                        ' and dtLen = "04", so conV = "F0 42 02". charConv decodes that as length
                        ' 6 at distance 510.
                        conV = "F" & dtLen.ToCharArray()(0) & " " & dtLen.ToCharArray()(1) & Hex(dotCnt) & " " & ToStringHex2(dotLoc)
                        ' Skips the matched bytes, with the loop's increment passing the last one,
                        ' and records that cnt bytes shrank to 3.
                        j = j + cnt - 1
                        ftCnt = ftCnt + (cnt - 3)
                        cnt = 0
                        Exit For
                    Else
                        ' A run shorter than four is discarded, and the search moves one byte
                        ' further back.
                        cnt = 0
                    End If
                Next
                ' conV is either the original byte or the whole three-byte reference.
                strData = strData & conV & " "
            Next
            ' strData is now the entry as space-separated hex, with a single FE at the end.
            strData = strData & "FE"
SKIP:
            data.list(i).setParamHex(strData)
            ' The end address is the offset of the entry's last byte, its FE, derived from the new
            ' token count.
            data.list(i).setEndAddress(data.list(i).getStartAddressDbl + data.list(i).getParamHexStrSplit.Length - 1)
            ' For every entry but the last, the next entry is moved to start right after this one.
            ' This entry's new bytes are also written into resBuf so later entries can match them.
            ' The last entry's bytes are not written into resBuf.
            If i <> data.list.Length - 1 Then
                data.list(i + 1).setStartAddress(data.list(i).getEndAddressDbl + 1)

                For j = data.list(i).getStartAddressDbl To data.list(i).getEndAddressDbl
                    resBuf(j) = ToByteHex(data.list(i).getParamHexStrSplit(j - data.list(i).getStartAddressDbl))
                Next
            End If
        Next
        ' The returned object is data itself, with its entries changed in place.
        Return data
    End Function

End Module
