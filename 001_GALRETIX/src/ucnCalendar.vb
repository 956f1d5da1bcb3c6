''' <summary>
''' UCnCalendar 的摘要说明
''' </summary>
Public Class UCnCalendar

    ''' <summary>
    ''' Gregorian year, month and day of the current date. Both SolarInitDate and LunarInitDate
    ''' write these, and every solar-side property reads them.
    ''' </summary>
    Private mvarSolarYear As Integer
    Private mvarSolarMonth As Integer
    Private mvarSolarDay As Integer

    ''' <summary>
    ''' Lunar year, month and day of the same date. SolarInitDate derives them from the table walk,
    ''' and LunarInitDate takes them straight from its arguments.
    ''' </summary>
    Private mvarLunarYear As Integer
    Private mvarLunarMonth As Integer
    Private mvarLunarDay As Integer

    ''' <summary>
    ''' Set by SolarInitDate while it walks the months, or by LunarInitDate from LeapFlag. In
    ''' SolarInitDate it also tells the month loop that the leap month has already been counted.
    ''' </summary>
    Private mvarIsLeap As Boolean
    ''' <summary>
    ''' The single Date every derived property works from (week day, solar terms, week holidays,
    ''' CNWeekDayStr). Until one of the Init methods runs, it holds the Date default, so callers
    ''' must initialise the object first.
    ''' </summary>
    Private mvarDate As Date

#Region "预定义数据"
    ''' <summary>
    ''' Per-year bit table indexed by lunar year minus 1900. The constructor fills entries 0 to 149,
    ''' so usable years are 1900 to 2049. leapMonth reads the low four bits, leapDays reads
    ''' &amp;H10000, and lMonthDays reads &amp;H10000 shifted right by the month number.
    ''' </summary>
    Private LunarInfo(0 To 150) As Integer

    ''' <summary>
    ''' Total days of each lunar year, indexed by year minus 1900. SolarInitDate subtracts these and
    ''' LunarInitDate adds them. Only indexes 0 to 149 are assigned; index 150 keeps its default of
    ''' 0.
    ''' </summary>
    Private LunarYearDays(150) As Integer  ' 农历当年天数
    ''' <summary>
    ''' Late-bound array of Gregorian month lengths, January first. SolarDays indexes it with month
    ''' minus one.
    ''' </summary>
    Private SolarMonthObject
    ' 预定义天干六十甲子计算用
    Private mvarLunarGan
    ''' <summary>
    ''' Earthly branches; LunarGanZhi indexes this with the cycle position Mod 12.
    ''' </summary>
    Private mvarLunarZhi
    ''' <summary>
    ''' Zodiac animals in the same order as the branches; YearAttribute indexes it with (year -
    ''' 1900) Mod 12.
    ''' </summary>
    Private mvarLunarAnimals

    ''' <summary>
    ''' Names of the 24 solar terms. They run parallel to mvarLunarTermInfo, so both must keep the
    ''' same order and length.
    ''' </summary>
    Private mvarLunarTerm
    ''' <summary>
    ''' Minute offsets of each term within a year, measured from the base moment in LunarTerm. The
    ''' first entry is 0, so the first term falls exactly on that base.
    ''' </summary>
    Private mvarLunarTermInfo

    ''' <summary>
    ''' English month abbreviations; assigned in the constructor.
    ''' </summary>
    Private MonthName

    ' 阳历节日结构定义
    Private Structure SolarHolidayStruct
        Dim Month As Integer
        Dim Day As Integer
        ''' <summary>
        ''' Days off for the holiday, taken from the third value of each group of four in the
        ''' constructor.
        ''' </summary>
        Dim Recess As Integer
        Dim HolidayName As String
    End Structure

    ' 阴历节日结构定义
    Private Structure LunarHolidayStruct
        Dim Month As Integer
        Dim Day As Integer
        Dim Recess As Integer
        Dim HolidayName As String
    End Structure

    ' 按月计算的节日的结构定义
    Private Structure WeekHolidayStruct
        Dim Month As Integer
        Dim WeekAtMonth As Integer
        ''' <summary>
        ''' Day of week on the Weekday(vbSunday) scale, where 1 is Sunday. WeekHoliday compares it
        ''' directly with Weekday(mvarDate, vbSunday).
        ''' </summary>
        Dim WeekDay As Integer
        Dim HolidayName As String
    End Structure

    ''' <summary>
    ''' Built in the constructor from the flat SolarHolidayName list. The upper bound equals the
    ''' entry count, so the final slot keeps default values (month 0) and never matches a real
    ''' month.
    ''' </summary>
    Private SolarHolidayInfo() As SolarHolidayStruct    ' 阳历节日
    Private LunarHolidayInfo() As LunarHolidayStruct    ' 阴历节日
    Private WeekHolidayInfo() As WeekHolidayStruct      ' 按月计算的节日
#End Region

    ''' <summary>
    ''' Fills every lookup table the other members rely on. No other shown code writes LunarInfo,
    ''' LunarYearDays, the name arrays, nStr1/nStr2 or the holiday arrays, so any member used before
    ''' construction completes would see empty data.
    ''' </summary>
    Public Sub New()

        ' One entry per lunar year from 1900. The position in this list is the year offset used by
        ' leapMonth, leapDays and lMonthDays, so entries must stay in year order.
        LunarInfo((0)) = 1067992
        LunarInfo((1)) = 1067744
        LunarInfo((2)) = 1090928
        LunarInfo((3)) = 1070293
        LunarInfo((4)) = 1102432
        LunarInfo((5)) = 1104208
        LunarInfo((6)) = 1140052
        LunarInfo((7)) = 1070752
        LunarInfo((8)) = 1088208
        LunarInfo((9)) = 1070546
        LunarInfo((10)) = 1067744
        LunarInfo((11)) = 1090998
        LunarInfo((12)) = 1090768
        LunarInfo((13)) = 1102416
        LunarInfo((14)) = 1167957
        LunarInfo((15)) = 1094976
        LunarInfo((16)) = 1103520
        LunarInfo((17)) = 1093026
        LunarInfo((18)) = 1086896
        LunarInfo((19)) = 1132919
        LunarInfo((20)) = 1067376
        LunarInfo((21)) = 1090736
        LunarInfo((22)) = 1094837
        LunarInfo((23)) = 1075792
        LunarInfo((24)) = 1076544
        LunarInfo((25)) = 1157972
        LunarInfo((26)) = 1059680
        LunarInfo((27)) = 1086832
        LunarInfo((28)) = 1069810
        LunarInfo((29)) = 1067376
        LunarInfo((30)) = 1074534
        LunarInfo((31)) = 1103008
        LunarInfo((32)) = 1108560
        LunarInfo((33)) = 1076885
        LunarInfo((34)) = 1071824
        LunarInfo((35)) = 1059680
        LunarInfo((36)) = 1148643
        LunarInfo((37)) = 1086176
        LunarInfo((38)) = 1165527
        LunarInfo((39)) = 1100112
        LunarInfo((40)) = 1103008
        LunarInfo((41)) = 1169574
        LunarInfo((42)) = 1094992
        LunarInfo((43)) = 1070752
        LunarInfo((44)) = 1156532
        LunarInfo((45)) = 1058256
        LunarInfo((46)) = 1086160
        LunarInfo((47)) = 1102514
        LunarInfo((48)) = 1091920
        LunarInfo((49)) = 1094999
        LunarInfo((50)) = 1076384
        LunarInfo((51)) = 1094992
        LunarInfo((52)) = 1135445
        LunarInfo((53)) = 1068448
        LunarInfo((54)) = 1091024
        LunarInfo((55)) = 1131891
        LunarInfo((56)) = 1069776
        LunarInfo((57)) = 1092008
        LunarInfo((58)) = 1108304
        LunarInfo((59)) = 1075872
        LunarInfo((60)) = 1093286
        LunarInfo((61)) = 1092432
        LunarInfo((62)) = 1067872
        LunarInfo((63)) = 1092324
        LunarInfo((64)) = 1090928
        LunarInfo((65)) = 1069664
        LunarInfo((66)) = 1110627
        LunarInfo((67)) = 1104208
        LunarInfo((68)) = 1071959
        LunarInfo((69)) = 1070752
        LunarInfo((70)) = 1087184
        LunarInfo((71)) = 1068501
        LunarInfo((72)) = 1067728
        LunarInfo((73)) = 1090768
        LunarInfo((74)) = 1103060
        LunarInfo((75)) = 1102416
        LunarInfo((76)) = 1103192
        LunarInfo((77)) = 1094976
        LunarInfo((78)) = 1095072
        LunarInfo((79)) = 1152422
        LunarInfo((80)) = 1086896
        LunarInfo((81)) = 1067440
        LunarInfo((82)) = 1091956
        LunarInfo((83)) = 1090736
        LunarInfo((84)) = 1094266
        LunarInfo((85)) = 1075792
        LunarInfo((86)) = 1076544
        LunarInfo((87)) = 1093446
        LunarInfo((88)) = 1092448
        LunarInfo((89)) = 1086832
        LunarInfo((90)) = 1067765
        LunarInfo((91)) = 1067376
        LunarInfo((92)) = 1074352
        LunarInfo((93)) = 1078435
        LunarInfo((94)) = 1108560
        LunarInfo((95)) = 1076056
        LunarInfo((96)) = 1070528
        LunarInfo((97)) = 1092448
        LunarInfo((98)) = 1087189
        LunarInfo((99)) = 1086176
        LunarInfo((100)) = 1100128
        LunarInfo((101)) = 1104212
        LunarInfo((102)) = 1103008
        LunarInfo((103)) = 1104464
        LunarInfo((104)) = 1078610
        LunarInfo((105)) = 1070752
        LunarInfo((106)) = 1092535
        LunarInfo((107)) = 1058256
        LunarInfo((108)) = 1086160
        LunarInfo((109)) = 1100469
        LunarInfo((110)) = 1091920
        LunarInfo((111)) = 1094816
        LunarInfo((112)) = 1096356
        LunarInfo((113)) = 1092944
        LunarInfo((114)) = 1070553
        LunarInfo((115)) = 1067936
        LunarInfo((116)) = 1090992
        LunarInfo((117)) = 1134966
        LunarInfo((118)) = 1069744
        LunarInfo((119)) = 1091888
        LunarInfo((120)) = 1079636
        LunarInfo((121)) = 1075872
        LunarInfo((122)) = 1092944
        LunarInfo((123)) = 1071954
        LunarInfo((124)) = 1067872
        LunarInfo((125)) = 1091302
        LunarInfo((126)) = 1090784
        LunarInfo((127)) = 1102432
        LunarInfo((128)) = 1108581
        LunarInfo((129)) = 1103152
        LunarInfo((130)) = 1071776
        LunarInfo((131)) = 1078947
        LunarInfo((132)) = 1087184
        LunarInfo((133)) = 1067991
        LunarInfo((134)) = 1067728
        LunarInfo((135)) = 1090768
        LunarInfo((136)) = 1167542
        LunarInfo((137)) = 1102416
        LunarInfo((138)) = 1103136
        LunarInfo((139)) = 1105221
        LunarInfo((140)) = 1095072
        LunarInfo((141)) = 1070800
        LunarInfo((142)) = 1070514
        LunarInfo((143)) = 1067440
        LunarInfo((144)) = 1090935
        LunarInfo((145)) = 1090736
        LunarInfo((146)) = 1092176
        LunarInfo((147)) = 1159765
        LunarInfo((148)) = 1076512
        LunarInfo((149)) = 1093024

        ' 农历当年天数
        LunarYearDays(0) = 384
        ' Year lengths in the same year order as LunarInfo. SolarInitDate uses these totals to
        ' find the year, then LunarInfo to split the year into months, so the two tables must
        ' describe the same years.
        LunarYearDays(1) = 354
        LunarYearDays(2) = 355
        LunarYearDays(3) = 383
        LunarYearDays(4) = 354
        LunarYearDays(5) = 355
        LunarYearDays(6) = 384
        LunarYearDays(7) = 354
        LunarYearDays(8) = 355
        LunarYearDays(9) = 384
        LunarYearDays(10) = 354
        LunarYearDays(11) = 384
        LunarYearDays(12) = 354
        LunarYearDays(13) = 354
        LunarYearDays(14) = 384
        LunarYearDays(15) = 354
        LunarYearDays(16) = 355
        LunarYearDays(17) = 384
        LunarYearDays(18) = 355
        LunarYearDays(19) = 384
        LunarYearDays(20) = 354
        LunarYearDays(21) = 354
        LunarYearDays(22) = 384
        LunarYearDays(23) = 354
        LunarYearDays(24) = 354
        LunarYearDays(25) = 385
        LunarYearDays(26) = 354
        LunarYearDays(27) = 355
        LunarYearDays(28) = 384
        LunarYearDays(29) = 354
        LunarYearDays(30) = 383
        LunarYearDays(31) = 354
        LunarYearDays(32) = 355
        LunarYearDays(33) = 384
        LunarYearDays(34) = 355
        LunarYearDays(35) = 354
        LunarYearDays(36) = 384
        LunarYearDays(37) = 354
        LunarYearDays(38) = 384
        LunarYearDays(39) = 354
        LunarYearDays(40) = 354
        LunarYearDays(41) = 384
        LunarYearDays(42) = 355
        LunarYearDays(43) = 354
        LunarYearDays(44) = 385
        LunarYearDays(45) = 354
        LunarYearDays(46) = 354
        LunarYearDays(47) = 384
        LunarYearDays(48) = 354
        LunarYearDays(49) = 384
        LunarYearDays(50) = 354
        LunarYearDays(51) = 355
        LunarYearDays(52) = 384
        LunarYearDays(53) = 354
        LunarYearDays(54) = 355
        LunarYearDays(55) = 384
        LunarYearDays(56) = 354
        LunarYearDays(57) = 383
        LunarYearDays(58) = 355
        LunarYearDays(59) = 354
        LunarYearDays(60) = 384
        LunarYearDays(61) = 355
        LunarYearDays(62) = 354
        LunarYearDays(63) = 384
        LunarYearDays(64) = 355
        LunarYearDays(65) = 353
        LunarYearDays(66) = 384
        LunarYearDays(67) = 355
        LunarYearDays(68) = 384
        LunarYearDays(69) = 354
        LunarYearDays(70) = 355
        LunarYearDays(71) = 384
        LunarYearDays(72) = 354
        LunarYearDays(73) = 354
        LunarYearDays(74) = 384
        LunarYearDays(75) = 354
        LunarYearDays(76) = 384
        LunarYearDays(77) = 354
        LunarYearDays(78) = 355
        LunarYearDays(79) = 384
        LunarYearDays(80) = 355
        LunarYearDays(81) = 354
        LunarYearDays(82) = 384
        LunarYearDays(83) = 354
        LunarYearDays(84) = 384
        LunarYearDays(85) = 354
        LunarYearDays(86) = 354
        LunarYearDays(87) = 384
        LunarYearDays(88) = 355
        LunarYearDays(89) = 355
        LunarYearDays(90) = 384
        LunarYearDays(91) = 354
        LunarYearDays(92) = 354
        LunarYearDays(93) = 383
        LunarYearDays(94) = 355
        LunarYearDays(95) = 384
        LunarYearDays(96) = 354
        LunarYearDays(97) = 355
        LunarYearDays(98) = 384
        LunarYearDays(99) = 354
        LunarYearDays(100) = 354
        LunarYearDays(101) = 384
        LunarYearDays(102) = 354
        LunarYearDays(103) = 355
        LunarYearDays(104) = 384
        LunarYearDays(105) = 354
        LunarYearDays(106) = 385
        LunarYearDays(107) = 354
        LunarYearDays(108) = 354
        LunarYearDays(109) = 384
        LunarYearDays(110) = 354
        LunarYearDays(111) = 354
        LunarYearDays(112) = 384
        LunarYearDays(113) = 355
        LunarYearDays(114) = 384
        LunarYearDays(115) = 354
        LunarYearDays(116) = 355
        LunarYearDays(117) = 384
        LunarYearDays(118) = 354
        LunarYearDays(119) = 354
        LunarYearDays(120) = 384
        LunarYearDays(121) = 354
        LunarYearDays(122) = 355
        LunarYearDays(123) = 384
        LunarYearDays(124) = 354
        LunarYearDays(125) = 384
        LunarYearDays(126) = 354
        LunarYearDays(127) = 354
        LunarYearDays(128) = 384
        LunarYearDays(129) = 355
        LunarYearDays(130) = 354
        LunarYearDays(131) = 384
        LunarYearDays(132) = 355
        LunarYearDays(133) = 384
        LunarYearDays(134) = 354
        LunarYearDays(135) = 354
        LunarYearDays(136) = 384
        LunarYearDays(137) = 354
        LunarYearDays(138) = 354
        LunarYearDays(139) = 384
        LunarYearDays(140) = 355
        LunarYearDays(141) = 355
        LunarYearDays(142) = 384
        LunarYearDays(143) = 354
        LunarYearDays(144) = 384
        LunarYearDays(145) = 354
        LunarYearDays(146) = 354
        LunarYearDays(147) = 384
        LunarYearDays(148) = 354
        LunarYearDays(149) = 355

        ' 每月中的天数数组
        SolarMonthObject = {31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}

        ' 甲乙丙丁属性干定义
        mvarLunarGan = {"甲", "乙", "丙", "丁", "戊", "己", "庚", "辛", "壬", "癸"}

        ' 子丑寅卯属性支定义
        mvarLunarZhi = {"子", "丑", "寅", "卯", "辰", "巳", "午", "未", "申", "酉", "戌", "亥"}

        ' 十二生肖定义
        mvarLunarAnimals = {"鼠", "牛", "虎", "兔", "龙", "蛇", "马", "羊", "猴", "鸡", "狗", "猪"}

        ' 二十四节气定义
        mvarLunarTerm = {"小寒", "大寒", "立春", "雨水", "惊蛰", "春分", "清明", "谷雨", "立夏", "小满", "芒种", "夏至", "小暑", "大暑", "立秋", "处暑", "白露", "秋分", "寒露", "霜降", "立冬", "小雪", "大雪", "冬至"}

        ' Cumulative minutes within the year, in the same order as mvarLunarTerm. Each value is
        ' added to the year's start in LunarTerm.
        mvarLunarTermInfo = {0, 21208, 42467, 63836, 85337, 107014, 128867, 150921, 173149, 195551, 218072, 240693, 263343, 285989, 308563, 331033, 353350, 375494, 397447, 419210, 440795, 462224, 483532, 504758}

        ' Digit characters for CNDayStr. Index 0 is "日", so CNDayStr must handle exact multiples
        ' of ten itself to avoid it.
        nStr1 = {"日", "一", "二", "三", "四", "五", "六", "七", "八", "九", "十"}

        ' Tens prefixes for CNDayStr, indexed by day \ 10. Days 1-9 get "初", 11-19 "十", 21-29 "廿",
        ' 31 and up "卅".
        nStr2 = {"初", "十", "廿", "卅", "　"}

        MonthName = {"JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"}
        Dim i As Integer

        ''''''''''''''''''''''''''''''''''''''''
        '
        ' 阳历节日定义
        Dim SolarHolidayName()
        ' Flat staging list with four cells per holiday: month, day, recess, name. Its size must
        ' be a multiple of four for the copy loop below.
        ReDim SolarHolidayName(0 To 115)

        ' 阳历节日定义
        ' 说明 1, 1, 1, "元旦" , 表示日期为阳历1月1号，放假1天，节日名称为元旦
        SolarHolidayName(0) = 1 : SolarHolidayName(1) = 1 : SolarHolidayName(2) = 1 : SolarHolidayName(3) = "元旦"
        SolarHolidayName(4) = 2 : SolarHolidayName(5) = 14 : SolarHolidayName(6) = 0 : SolarHolidayName(7) = "情人节"
        SolarHolidayName(8) = 2 : SolarHolidayName(9) = 10 : SolarHolidayName(10) = 0 : SolarHolidayName(11) = "国际气象节"
        SolarHolidayName(12) = 3 : SolarHolidayName(13) = 8 : SolarHolidayName(14) = 0 : SolarHolidayName(15) = "妇女节"
        SolarHolidayName(16) = 3 : SolarHolidayName(17) = 12 : SolarHolidayName(18) = 0 : SolarHolidayName(19) = "植树节"
        SolarHolidayName(20) = 3 : SolarHolidayName(21) = 15 : SolarHolidayName(22) = 0 : SolarHolidayName(23) = "消费者权益日"
        SolarHolidayName(24) = 4 : SolarHolidayName(25) = 1 : SolarHolidayName(26) = 0 : SolarHolidayName(27) = "愚人节"
        SolarHolidayName(28) = 5 : SolarHolidayName(29) = 1 : SolarHolidayName(30) = 1 : SolarHolidayName(31) = "劳动节"
        SolarHolidayName(32) = 5 : SolarHolidayName(33) = 4 : SolarHolidayName(34) = 0 : SolarHolidayName(35) = "青年节"
        SolarHolidayName(36) = 5 : SolarHolidayName(37) = 12 : SolarHolidayName(38) = 0 : SolarHolidayName(39) = "护士节"
        SolarHolidayName(40) = 5 : SolarHolidayName(41) = 31 : SolarHolidayName(42) = 0 : SolarHolidayName(43) = "世界无烟日"
        SolarHolidayName(44) = 6 : SolarHolidayName(45) = 1 : SolarHolidayName(46) = 1 : SolarHolidayName(47) = "儿童节"
        SolarHolidayName(48) = 7 : SolarHolidayName(49) = 1 : SolarHolidayName(50) = 0 : SolarHolidayName(51) = "建党节 香港回归纪念"
        SolarHolidayName(52) = 8 : SolarHolidayName(53) = 1 : SolarHolidayName(54) = 0 : SolarHolidayName(55) = "建军节"
        SolarHolidayName(56) = 8 : SolarHolidayName(57) = 8 : SolarHolidayName(58) = 0 : SolarHolidayName(59) = "中国男子节 父亲节"
        SolarHolidayName(60) = 9 : SolarHolidayName(61) = 9 : SolarHolidayName(62) = 0 : SolarHolidayName(63) = "毛泽东逝世纪念"
        SolarHolidayName(64) = 9 : SolarHolidayName(65) = 10 : SolarHolidayName(66) = 0 : SolarHolidayName(67) = "教师节"
        SolarHolidayName(68) = 9 : SolarHolidayName(69) = 18 : SolarHolidayName(70) = 0 : SolarHolidayName(71) = "九·一八事变纪念日"
        SolarHolidayName(72) = 9 : SolarHolidayName(73) = 28 : SolarHolidayName(74) = 0 : SolarHolidayName(75) = "孔子诞辰"
        SolarHolidayName(76) = 10 : SolarHolidayName(77) = 1 : SolarHolidayName(78) = 1 : SolarHolidayName(79) = "国庆节 国际音乐日"
        SolarHolidayName(80) = 10 : SolarHolidayName(81) = 6 : SolarHolidayName(82) = 0 : SolarHolidayName(83) = "老人节"
        SolarHolidayName(84) = 10 : SolarHolidayName(85) = 24 : SolarHolidayName(86) = 0 : SolarHolidayName(87) = "联合国日"
        SolarHolidayName(88) = 11 : SolarHolidayName(89) = 12 : SolarHolidayName(90) = 0 : SolarHolidayName(91) = "孙中山诞辰纪念"
        SolarHolidayName(92) = 12 : SolarHolidayName(93) = 1 : SolarHolidayName(94) = 0 : SolarHolidayName(95) = "世界艾滋病日"
        SolarHolidayName(96) = 12 : SolarHolidayName(97) = 3 : SolarHolidayName(98) = 0 : SolarHolidayName(99) = "世界残疾人日"
        SolarHolidayName(100) = 12 : SolarHolidayName(101) = 20 : SolarHolidayName(102) = 0 : SolarHolidayName(103) = "澳门回归纪念"
        SolarHolidayName(104) = 12 : SolarHolidayName(105) = 24 : SolarHolidayName(106) = 0 : SolarHolidayName(107) = "平安夜"
        SolarHolidayName(108) = 12 : SolarHolidayName(109) = 25 : SolarHolidayName(110) = 0 : SolarHolidayName(111) = "圣诞节"
        SolarHolidayName(112) = 12 : SolarHolidayName(113) = 26 : SolarHolidayName(114) = 0 : SolarHolidayName(115) = "毛泽东诞辰纪念"


        ' Total cell count, 116 here. Dividing it by 4 gives 29 holidays.
        i = UBound(SolarHolidayName) + 1

        ' 将数组大小重定义为仅容纳阳历节日信息
        ReDim SolarHolidayInfo(0 To i / 4)

        ' The loop limit i / 4 - 1 is evaluated once, before i is reset to 0, so it still uses the
        ' cell count. With 116 cells it copies records 0 to 28.
        For i = 0 To i / 4 - 1
            SolarHolidayInfo(i).Month = SolarHolidayName(i * 4)
            SolarHolidayInfo(i).Day = SolarHolidayName(i * 4 + 1)
            SolarHolidayInfo(i).Recess = SolarHolidayName(i * 4 + 2)
            SolarHolidayInfo(i).HolidayName = SolarHolidayName(i * 4 + 3)
        Next

        ''''''''''''''''''''''''''''''''''''''''
        '
        ' 农历节日
        Dim LunarHolidayName()
        ' Same four-cells-per-entry layout as the solar list, here with lunar month and day.
        ReDim LunarHolidayName(0 To 127)

        ' 定义农历节日
        ' 说明 1, 1, 1, "春节" , 表示日期为农历1月1号，放假1天，节日名称为春节
        LunarHolidayName(0) = 1 : LunarHolidayName(1) = 1 : LunarHolidayName(2) = 1 : LunarHolidayName(3) = "春节 弥勒佛圣诞"
        LunarHolidayName(4) = 1 : LunarHolidayName(5) = 6 : LunarHolidayName(6) = 0 : LunarHolidayName(7) = "定光佛圣诞"
        LunarHolidayName(8) = 1 : LunarHolidayName(9) = 15 : LunarHolidayName(10) = 1 : LunarHolidayName(11) = "元宵节"
        LunarHolidayName(12) = 2 : LunarHolidayName(13) = 8 : LunarHolidayName(14) = 0 : LunarHolidayName(15) = "释迦牟尼佛出家"
        LunarHolidayName(16) = 2 : LunarHolidayName(17) = 9 : LunarHolidayName(18) = 0 : LunarHolidayName(19) = "海空上师生日"
        LunarHolidayName(20) = 2 : LunarHolidayName(21) = 15 : LunarHolidayName(22) = 0 : LunarHolidayName(23) = "释迦牟尼佛涅槃"
        LunarHolidayName(24) = 2 : LunarHolidayName(25) = 19 : LunarHolidayName(26) = 0 : LunarHolidayName(27) = "观世音菩萨圣诞"
        LunarHolidayName(28) = 2 : LunarHolidayName(29) = 21 : LunarHolidayName(30) = 0 : LunarHolidayName(31) = "普贤菩萨圣诞"
        LunarHolidayName(32) = 3 : LunarHolidayName(33) = 4 : LunarHolidayName(34) = 0 : LunarHolidayName(35) = "清海上师圆寂日"
        LunarHolidayName(36) = 3 : LunarHolidayName(37) = 16 : LunarHolidayName(38) = 0 : LunarHolidayName(39) = "准提菩萨圣诞"
        LunarHolidayName(40) = 4 : LunarHolidayName(41) = 4 : LunarHolidayName(42) = 0 : LunarHolidayName(43) = "文殊菩萨圣诞 海空上师出家"
        LunarHolidayName(44) = 4 : LunarHolidayName(45) = 8 : LunarHolidayName(46) = 0 : LunarHolidayName(47) = "释迦牟尼佛圣诞"
        LunarHolidayName(48) = 4 : LunarHolidayName(49) = 15 : LunarHolidayName(50) = 0 : LunarHolidayName(51) = "佛吉祥日"
        LunarHolidayName(52) = 5 : LunarHolidayName(53) = 5 : LunarHolidayName(54) = 0 : LunarHolidayName(55) = "端午节"
        LunarHolidayName(56) = 5 : LunarHolidayName(57) = 13 : LunarHolidayName(58) = 0 : LunarHolidayName(59) = "伽蓝菩萨圣诞"
        LunarHolidayName(60) = 6 : LunarHolidayName(61) = 3 : LunarHolidayName(62) = 0 : LunarHolidayName(63) = "护法韦驮尊天菩萨圣诞"
        LunarHolidayName(64) = 6 : LunarHolidayName(65) = 19 : LunarHolidayName(66) = 0 : LunarHolidayName(67) = "观世音菩萨成道"
        LunarHolidayName(68) = 7 : LunarHolidayName(69) = 7 : LunarHolidayName(70) = 0 : LunarHolidayName(71) = "七夕情人节"
        LunarHolidayName(72) = 7 : LunarHolidayName(73) = 13 : LunarHolidayName(74) = 0 : LunarHolidayName(75) = "大势至菩萨圣诞"
        LunarHolidayName(76) = 7 : LunarHolidayName(77) = 15 : LunarHolidayName(78) = 0 : LunarHolidayName(79) = "中秋节 盂兰盆节"
        LunarHolidayName(80) = 8 : LunarHolidayName(81) = 22 : LunarHolidayName(82) = 0 : LunarHolidayName(83) = "燃灯佛圣诞"
        LunarHolidayName(84) = 7 : LunarHolidayName(85) = 24 : LunarHolidayName(86) = 0 : LunarHolidayName(87) = "龙树菩萨圣诞"
        LunarHolidayName(88) = 7 : LunarHolidayName(89) = 30 : LunarHolidayName(90) = 0 : LunarHolidayName(91) = "地藏菩萨圣诞"
        LunarHolidayName(92) = 8 : LunarHolidayName(93) = 15 : LunarHolidayName(94) = 0 : LunarHolidayName(95) = "中秋节"
        LunarHolidayName(96) = 9 : LunarHolidayName(97) = 9 : LunarHolidayName(98) = 0 : LunarHolidayName(99) = "重阳节"
        LunarHolidayName(100) = 9 : LunarHolidayName(101) = 19 : LunarHolidayName(102) = 0 : LunarHolidayName(103) = "观世音菩萨出家纪念日"
        LunarHolidayName(104) = 9 : LunarHolidayName(105) = 30 : LunarHolidayName(106) = 0 : LunarHolidayName(107) = "药师琉璃光如来圣诞"
        LunarHolidayName(108) = 10 : LunarHolidayName(109) = 5 : LunarHolidayName(110) = 0 : LunarHolidayName(111) = "达摩祖师圣诞"
        LunarHolidayName(112) = 11 : LunarHolidayName(113) = 7 : LunarHolidayName(114) = 0 : LunarHolidayName(115) = "阿弥陀佛圣诞"
        LunarHolidayName(116) = 12 : LunarHolidayName(117) = 8 : LunarHolidayName(118) = 0 : LunarHolidayName(119) = "腊八节 释迦如来成道日"
        LunarHolidayName(120) = 12 : LunarHolidayName(121) = 24 : LunarHolidayName(122) = 0 : LunarHolidayName(123) = "小年"
        LunarHolidayName(124) = 12 : LunarHolidayName(125) = 29 : LunarHolidayName(126) = 0 : LunarHolidayName(127) = "华严菩萨圣诞"

        ' 128 cells, giving 32 lunar holiday records.
        i = UBound(LunarHolidayName) + 1

        ReDim LunarHolidayInfo(0 To i / 4)

        ' As with the solar list, the bound is computed from the cell count before i restarts at
        ' 0. The extra array slot created by ReDim stays at month 0 and matches nothing.
        For i = 0 To i / 4 - 1
            LunarHolidayInfo(i).Month = LunarHolidayName(i * 4)
            LunarHolidayInfo(i).Day = LunarHolidayName(i * 4 + 1)
            LunarHolidayInfo(i).Recess = LunarHolidayName(i * 4 + 2)
            LunarHolidayInfo(i).HolidayName = LunarHolidayName(i * 4 + 3)
        Next

        ''''''''''''''''''''''''''''''''''''''''
        '
        ' 按周计算的节日
        Dim WeekHolidayName()
        ' Four cells per entry: month, which occurrence in the month, weekday on the 1 = Sunday
        ' scale, and name.
        ReDim WeekHolidayName(0 To 31)

        ' 按周计算的节日
        '
        ' 定义按周计算的节日
        ' 说明 5, 2, 1, "国际母亲节" , 表示日期为5月的第2个星期日，节日名称为国际母亲节
        WeekHolidayName(0) = 5 : WeekHolidayName(1) = 2 : WeekHolidayName(2) = 1 : WeekHolidayName(3) = "国际母亲节"
        ' Example record: May, third occurrence, weekday 1 (Sunday).
        WeekHolidayName(4) = 5 : WeekHolidayName(5) = 3 : WeekHolidayName(6) = 1 : WeekHolidayName(7) = "全国助残日"
        WeekHolidayName(8) = 6 : WeekHolidayName(9) = 3 : WeekHolidayName(10) = 1 : WeekHolidayName(11) = "父亲节"
        WeekHolidayName(12) = 9 : WeekHolidayName(13) = 3 : WeekHolidayName(14) = 3 : WeekHolidayName(15) = "国际和平日"
        WeekHolidayName(16) = 9 : WeekHolidayName(17) = 4 : WeekHolidayName(18) = 1 : WeekHolidayName(19) = "国际聋人节"
        WeekHolidayName(20) = 10 : WeekHolidayName(21) = 1 : WeekHolidayName(22) = 2 : WeekHolidayName(23) = "国际住房日"
        WeekHolidayName(24) = 10 : WeekHolidayName(25) = 1 : WeekHolidayName(26) = 4 : WeekHolidayName(27) = "国际减轻自然灾害日"
        ' Weekday 5 on the vbSunday scale is Thursday, so this record means the fourth Thursday of
        ' November.
        WeekHolidayName(28) = 11 : WeekHolidayName(29) = 4 : WeekHolidayName(30) = 5 : WeekHolidayName(31) = "感恩节"

        ' 32 cells, giving 8 week-based records.
        i = UBound(WeekHolidayName) + 1

        ReDim WeekHolidayInfo(0 To i / 4)

        ' The limit is taken from the cell count before i is reset. The trailing default slot has
        ' WeekDay 0, which Weekday never returns.
        For i = 0 To i / 4 - 1
            WeekHolidayInfo(i).Month = WeekHolidayName(i * 4)
            WeekHolidayInfo(i).WeekAtMonth = WeekHolidayName(i * 4 + 1)
            WeekHolidayInfo(i).WeekDay = WeekHolidayName(i * 4 + 2)
            WeekHolidayInfo(i).HolidayName = WeekHolidayName(i * 4 + 3)
        Next


    End Sub

    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         LunarTerm
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      String        返回节气名称
    '*
    '* 功能描述：
    '*         计算阳历日期对应的节气，如果没有返回空字符串
    '*
    '*********************************************************************************
    Public ReadOnly Property LunarTerm() As String

        Get

            Dim d As Date
            Dim TheDate As Date
            Dim num As Double
            Dim TermInfo As String
            Dim i As Integer

            ' The term moment for year Y and term n is this base plus 525948.76 minutes per year
            ' since 1900, plus the term's minute offset.
            d = #1/6/1900 2:05:00 AM#                 ''' 1900年1月6日2时5分为小寒起始日
            TermInfo = ""

            i = mvarSolarYear

            ' Scans all 24 terms of the current solar year and stops at the first one that falls
            ' on the same calendar day as mvarDate.
            For n As Integer = 1 To 24                 ''' 每年的24节气
                ' For term 1 of year 1900, num is 0 and the term lands on the base moment itself.
                ' Each later year shifts every term by another 525948.76 minutes.
                num = 525948.76 * (i - 1900) + mvarLunarTermInfo(n - 1)
                TheDate = DateAdd("n", num, d)
                ' DateDiff with "d" counts calendar-day boundaries, so a term at any time of day
                ' matches when it shares mvarDate's date. The time of day of mvarDate is ignored.
                If Math.Abs(DateDiff("d", TheDate, mvarDate)) = 0 Then
                    TermInfo = mvarLunarTerm(n - 1)
                    Exit For
                End If
            Next n

            Return TermInfo

        End Get

    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         WeekHoliday
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      String    节日名称
    '*
    '* 功能描述：
    '*         计算阳历日期对应的按周列出的节假日，没有返回空字符串
    '*
    '*********************************************************************************
    Public ReadOnly Property WeekHoliday() As String

        Get

            Dim tmpStr As String
            Dim i As Integer
            Dim WDay As Integer                       ' 阳历日期的星期数（星期几，不是几月份第几周）
            Dim tmpDate As Date                       ' 用于计算的临时日期
            Dim tmpNumber As Integer                  ' 节日数组上界

            tmpStr = ""

            ' Unlike the solar and lunar lookups, this loop has no Exit For, so if several records
            ' match, the last one in table order wins.
            tmpNumber = UBound(WeekHolidayInfo)

            For i = 0 To tmpNumber

                ' 查对月份
                If WeekHolidayInfo(i).Month = mvarSolarMonth Then

                    ' 得到这一天是星期几（1-7）
                    WDay = Weekday(mvarDate, vbSunday)

                    ' 如果遇到这个记录中的情况
                    If (WeekHolidayInfo(i).WeekDay = WDay) Then

                        ' Builds the first day of the current month as a month/day/year string and
                        ' parses it back into a Date.
                        tmpDate = CDate(CStr(mvarSolarMonth) & "/" & 1 & "/" & CStr(mvarSolarYear))

                        ' DateDiff "ww" with vbSunday counts the Sundays after the first of the
                        ' month up to mvarDate. Example: when the first of May is a Wednesday, the
                        ' 12th is preceded by Sundays on the 5th and 12th, giving 2, which matches
                        ' the second-Sunday record.
                        If DateDiff("ww", tmpDate, mvarDate, vbSunday) = WeekHolidayInfo(i).WeekAtMonth Then
                            tmpStr = WeekHolidayInfo(i).HolidayName
                        End If
                    End If
                End If

            Next i

            Return tmpStr

        End Get

    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         LunarHoliday
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      String    节日名称
    '*
    '* 功能描述：
    '*         计算阴历日期对应的节日，没有则返回空字符串
    '*
    '*********************************************************************************
    Public ReadOnly Property LunarHoliday() As String

        Get

            Dim tmpStr As String
            Dim i As Integer
            Dim tmpNumber As Integer                  ' 节日数组上界
            Dim nYear As Integer
            Dim DateTemp As Date
            Dim DateNext As Date

            tmpStr = ""

            ' Kept for the table loop below; the New Year's Eve branch does not use it.
            tmpNumber = UBound(LunarHolidayInfo)

            ' The last lunar month's 29th or 30th is checked for New Year's Eve instead of being
            ' looked up in the table. So on these days only "除夕" or an empty string can come back.
            If mvarLunarMonth = 12 And (mvarLunarDay = 29 Or mvarLunarDay = 30) Then

                nYear = mvarLunarYear
                DateTemp = mvarDate
                ' Probes the next day by re-running SolarInitDate. This overwrites every date
                ' field of the object, which is why the original date is saved in DateTemp first.
                DateNext = mvarDate.AddDays(1)

                SolarInitDate(Year(DateNext), Month(DateNext), DateAndTime.Day(DateNext))

                ' If the next day belongs to the following lunar year, today is the last day of
                ' the lunar year. Example: a 29-day twelfth month makes day 29 the eve, and its
                ' day 30 does not exist.
                If nYear = (mvarLunarYear - 1) Then
                    tmpStr = "除夕"
                End If

                ' Restores all fields to the original date, so reading this property leaves the
                ' object as it was. The restore must run on every path through this branch.
                SolarInitDate(Year(DateTemp), Month(DateTemp), DateAndTime.Day(DateTemp))

            Else

                ' First match wins. Where two records share a lunar date, the earlier one in the
                ' constructor's list is returned.
                For i = 0 To tmpNumber
                    If LunarHolidayInfo(i).Month = mvarLunarMonth And _
                        LunarHolidayInfo(i).Day = mvarLunarDay Then
                        tmpStr = LunarHolidayInfo(i).HolidayName
                        Exit For
                    End If
                Next i

            End If

            Return tmpStr

        End Get

    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         SolarHoliday
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      String    节日名称
    '*
    '* 功能描述：
    '*         计算阳历日期对应的节日，没有则返回空字符串
    '*
    '*********************************************************************************
    Public ReadOnly Property SolarHoliday() As String

        Get

            Dim tmpStr As String
            Dim i As Integer
            Dim tmpNumber As Integer       ' 节日数组上界

            tmpStr = ""
            tmpNumber = UBound(SolarHolidayInfo)

            For i = 0 To tmpNumber
                ' Matches on Gregorian month and day only, so each record repeats every year. Exit
                ' For makes the earliest record win.
                If SolarHolidayInfo(i).Month = mvarSolarMonth And SolarHolidayInfo(i).Day = mvarSolarDay Then
                    tmpStr = SolarHolidayInfo(i).HolidayName
                    Exit For
                End If
            Next i

            Return tmpStr

        End Get

    End Property

    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         IsLeap
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      Boolean
    '*
    '* 功能描述：
    '*         读取对象所描述的日期是否闰月
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property IsLeap() As Boolean
        Get
            ' Read-only flag written by SolarInitDate or LunarInitDate.
            Return mvarIsLeap
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         LunarDay
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      Integer    农历日
    '*
    '* 功能描述：
    '*         读取对象所描述的日期。
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property LunarDay() As Integer
        Get
            Return mvarLunarDay
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         LunarMonth
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      1 到 12
    '*
    '* 功能描述：
    '*         读取对象所描述的日期。
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property LunarMonth() As Integer
        Get
            Return mvarLunarMonth
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         LunarYear
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      Integer    农历年
    '*
    '* 功能描述：
    '*         读取对象所描述的日期。
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property LunarYear() As Integer
        Get
            Return mvarLunarYear
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         SolarWeekDay
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      Integer    星期几 (1 为星期日)
    '*
    '* 功能描述：
    '*         读取对象所描述的日期。
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property SolarWeekDay() As Integer
        Get
            ' Computed live from mvarDate rather than stored, on the scale 1 = Sunday through 7 =
            ' Saturday.
            Return Weekday(mvarDate, vbSunday)
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         SolarDay
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      Integer    阳历日
    '*
    '* 功能描述：
    '*         读取对象所描述的日期。
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property SolarDay() As Integer
        Get
            Return mvarSolarDay
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         SolarMonth
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      Integer    阳历月
    '*
    '* 功能描述：
    '*         读取对象所描述的日期。
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property SolarMonth() As Integer
        Get
            Return mvarSolarMonth
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         SolarYear
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      Integer    阳历年
    '*
    '* 功能描述：
    '*         读取对象所描述的日期。
    '*         只读属性，需要通过
    '*         NewDate.LunarInitDate 设置
    '*         或通过NewDate.SolarInitDate 设置 对象的值
    '*
    '*********************************************************************************
    Public ReadOnly Property SolarYear() As Integer
        Get
            Return mvarSolarYear
        End Get
    End Property


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         IsToday
    '*
    '* 输入参数:
    '*      y        [IN]          要测试的年份
    '*      m        [IN]          要测试的月
    '*      d        [IN]          要测试的日
    '*
    '* 返回值：
    '*      Boolean    是否是今天
    '*                  True        是
    '*                  False        不是
    '*
    '* 功能描述：
    '*             判定输入是否是今天
    '*
    '*********************************************************************************
    Public Function IsToday(y As Integer, m As Integer, d As Integer) As Boolean

        ' Compares against the system's current local date.
        If Year(Today) = y And Month(Today) = m And DateAndTime.Day(Today) = d Then
            Return True
        Else
            Return False
        End If

    End Function


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         CNEra
    '*
    '* 输入参数:
    '*      y        [IN]          年份
    '*
    '* 返回值：
    '*      String    返回中国治国时期的年份
    '*
    '* 功能描述：
    '*             根据输入的阳历年份，返回中国治国时期代表的年份
    '*             例如 1905年
    '*                  清朝光绪三十一年
    '*             早于1874年返回“未知”
    '*
    '*********************************************************************************
    Public Function CNEra(y As Integer) As String

        ' Each branch builds a prefix and then appends a year count through CNNumber. The Integer
        ' argument is converted to the String CNNumber expects.
        If y < 1874 Then
            CNEra = "未知"
        ElseIf y <= 1908 Then
            ' ...清朝....
            CNEra = "清朝光绪"

            If y = 1874 Then
                CNEra = CNEra & "元年"
            Else
                ' The first reign year is handled above, so 1875 gives CNNumber(1) = "一" and 1905
                ' gives "三十一", producing "清朝光绪三十一年".
                CNEra = CNEra & CNNumber(y - 1874) & "年"
            End If
        ElseIf y <= 1910 Then
            CNEra = "清朝宣统"

            If y = 1909 Then
                CNEra = CNEra & "元年"
            Else
                ' 1910 gives 1910 - 1909 + 1 = 2, so the result is "清朝宣统二年".
                CNEra = CNEra & CNNumber(y - 1909 + 1) & "年"
            End If
        ElseIf y <= 1948 Then
            CNEra = "中华民国"

            If y = 1912 Then
                CNEra = CNEra & "元年"
            Else
                ' Counts 1912 as year one, so 1920 gives 9 and the result is "中华民国九年".
                CNEra = CNEra & CNNumber(y - 1912 + 1) & "年"
            End If
        Else
            CNEra = "中华人民共和国成立"

            If y = 1949 Then
                CNEra = CNEra & "了"
            Else
                ' From 1950 the text is an anniversary count, for example 1959 gives
                ' "中华人民共和国成立十周年". The year 2000 replaces the whole text instead of appending.
                Select Case y
                    Case 2000
                        CNEra = "千禧年"
                    Case Else
                        CNEra = CNEra & CNNumber(y - 1949) & "周年"
                End Select
            End If
        End If
    End Function


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         LunarGanZhi
    '*
    '* 输入参数:
    '*      num      [IN]          年份
    '*
    '* 返回值：
    '*      String    返回甲子纪年法的年份
    '*
    '* 功能描述：
    '*         根据输入的阳历年份，返回甲子纪年法年份的字符串
    '*         例如：1864年 将会返回 甲子
    '*
    '*********************************************************************************
    Public Function LunarGanZhi(num As Integer) As String

        Dim i As Integer

        ' Position in the 60-year cycle counted from 1864. Example: 1900 gives 36, so the stem is
        ' index 36 Mod 10 = 6 ("庚") and the branch is 36 Mod 12 = 0 ("子"), yielding "庚子".
        i = (num - 1864) Mod 60

        LunarGanZhi = mvarLunarGan(i Mod 10) & mvarLunarZhi(i Mod 12)

    End Function


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         YearAttribute
    '*
    '* 输入参数:
    '*      y        [IN]          年份
    '*
    '* 返回值：
    '*      String        返回十二生肖字符
    '*
    '* 功能描述：
    '*             根据输入的阳历年份，返回属相字符
    '*             例如：1980年 将会返回 ”猴“
    '*
    '*********************************************************************************
    Public Function YearAttribute(y As Integer) As String

        ' Counts from 1900 at index 0 ("鼠"). Example: 1980 gives 80 Mod 12 = 8, which is "猴".
        YearAttribute = mvarLunarAnimals(((y - 1900) Mod 12))

    End Function


    ''*********************************************************************************
    '*
    '* 函数名称:
    '*         CNNumber
    '*
    '* 输入参数:
    '*      Dxs        [IN]          数字字符串
    '*
    '* 返回值：
    '*      String        中文数字描述
    '*
    '* 功能描述：
    '*             根据输入的阿拉伯数字字符串 返回中文数字字符串
    '*             例如：1234 将会返回 ”一千二百三十四“
    '*             如果输入为空 返回空字符串
    '*
    '*********************************************************************************
    Public Function CNNumber(Dxs As String) As String

        Dim i As Integer
        Dim j As Integer
        Dim s As String
        Dim v As String
        Dim Num As String

        ' Blank or whitespace-only input returns an empty string before any digit processing.
        If Trim(Dxs) = "" Then
            CNNumber = ""
            Exit Function
        End If

        ' 使 Dxs 变量从后向前取一个字符

        j = 0
        s = ""
        v = ""

        ' Walks the digits from the least significant end. j is the place position (1 = ones, 2 =
        ' tens, and so on), and v accumulates the result by prepending each piece.
        i = Len(Trim(Dxs))

        For j = 1 To i
            ' Taking the rightmost j characters and then their first character picks the j-th
            ' digit from the right.
            s = Right(Trim(Dxs), j)

            Num = Left(s, 1)
            Num = Converts(Num)

            ' Attaches the place unit to nonzero digits. A zero in the ones place becomes empty,
            ' and a zero in the ten-thousands or hundred-millions place still emits the bare unit
            ' so the group name is kept. Positions beyond nine get no unit.
            Select Case j
                Case 1
                    If Num = "零" Then
                        Num = ""
                    Else
                        Num = Num & ""
                    End If
                Case 2
                    If Num = "零" Then
                        Num = "零"
                    Else
                        Num = Num & "十"
                    End If
                Case 3
                    If Num = "零" Then
                        Num = "零"
                    Else
                        Num = Num & "百"
                    End If
                Case 4
                    If Num = "零" Then
                        Num = "零"
                    Else
                        Num = Num & "千"
                    End If
                Case 5
                    If Num = "零" Then
                        Num = "万"
                    Else
                        Num = Num & "万"
                    End If
                Case 6
                    If Num = "零" Then
                        Num = "零"
                    Else
                        Num = Num & "十"
                    End If
                Case 7
                    If Num = "零" Then
                        Num = "零"
                    Else
                        Num = Num & "百"
                    End If
                Case 8
                    If Num = "零" Then
                        Num = "零"
                    Else
                        Num = Num & "千"
                    End If
                Case 9
                    If Num = "零" Then
                        Num = "亿"
                    Else
                        Num = Num & "亿"
                    End If
            End Select

            ' Looks at the piece most recently prepended, which is the next lower position, to
            ' decide whether another "零" is needed.
            s = Left(Trim(v), 1)

            ' Adds "零" only when the lower part does not already start with "零", "万" or "亿".
            ' Example: "1005" builds "五", then "零五", skips the second zero, then "一千零五".
            If Num = "零" Then
                If s <> "零" Then
                    If s = "万" Then
                        v = v
                    ElseIf s = "亿" Then
                        v = v
                    Else
                        v = Num & v
                    End If
                Else
                    v = v
                End If
            Else
                v = Num & v
            End If
        Next j ' 整体循环

        ' Example: "1234" builds "四", "三十四", "二百三十四", then "一千二百三十四". Note that "10" gives "一十".
        CNNumber = v

    End Function


    Private Function Converts(NumStr As String) As String

        ' Val reads the leading number of the text, so one digit maps to its Chinese numeral.
        ' Anything that Val turns into a value outside 0-9 maps to an empty string.
        Select Case Val(NumStr)
            Case 0
                Converts = "零"
            Case 1
                Converts = "一"
            Case 2
                Converts = "二"
            Case 3
                Converts = "三"
            Case 4
                Converts = "四"
            Case 5
                Converts = "五"
            Case 6
                Converts = "六"
            Case 7
                Converts = "七"
            Case 8
                Converts = "八"
            Case 9
                Converts = "九"
            Case Else
                Converts = ""
        End Select

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         CNDayStr
    '*
    '* 输入参数:
    '*      d        [IN]          一个月30天 范围是1到30
    '*
    '* 返回值：
    '*      String        中文数字的天字符串
    '*
    '* 功能描述：
    '*             Get the simple day name
    '*
    '*********************************************************************************
    Public Function CNDayStr(d As Integer) As String

        ' Multiples of ten are special-cased because the general rule would pick nStr1(0) = "日"
        ' for the units digit.
        Select Case d
            Case 0
                ' 出错
                CNDayStr = ""
            Case 10
                ' Day 10 uses the "初" prefix so it reads like days 1-9.
                CNDayStr = "初十"
            Case 20
                CNDayStr = "二十"
            Case 30
                CNDayStr = "三十"
            Case Else
                ' Example: 3 gives "初三", 15 gives "十五", 21 gives "廿一". Values above 39 run past
                ' nStr2's last index.
                CNDayStr = nStr2(d \ 10)
                CNDayStr = CNDayStr & nStr1(d Mod 10)
        End Select

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         CNMonthStr
    '*
    '* 输入参数:
    '*      d        [IN]          一年12个月 范围是1到12
    '*
    '* 返回值：
    '*      String        中文数字月份的字符串
    '*
    '* 功能描述：
    '*             Get the simple month for 1 to 12 with CN numbers
    '*
    '*********************************************************************************
    Public Function CNMonthStr(d As Integer) As String

        ' Months 1-9 map to one numeral, 10 to "十", and 11-12 to "十" plus the units digit, for
        ' example "十二". The Integer is converted to String for Converts.
        If d < 10 Then
            CNMonthStr = Converts(d Mod 10)
        ElseIf d = 10 Then
            CNMonthStr = "十"
        Else
            CNMonthStr = "十" & Converts(d Mod 10)
        End If

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         CNYearStr
    '*
    '* 输入参数:
    '*      d [IN]          年
    '*
    '* 返回值：
    '*      (string)        中文数字表示的年
    '*
    '* 功能描述：
    '*         返回中文格式的字符串
    '*
    '*********************************************************************************
    Public Function CNYearStr(d As Integer) As String

        Dim i As Integer
        Dim n As Integer
        Dim Y As String
        Dim s As String

        ' Converts each digit on its own with no place units. Example: 1900 becomes "一九零零".
        Y = d.ToString()

        s = ""
        n = Len(Y)

        For i = 1 To n
            s = s & Converts(Mid(Y, i, 1))
        Next i

        CNYearStr = s

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         CNWeekDayStr
    '*
    '* 输入参数:
    '*      无
    '*
    '* 返回值：
    '*      String        中文格式的星期描述
    '*
    '* 功能描述：
    '*             获取中文格式的星期描述
    '*
    '*********************************************************************************
    Public Function CNWeekDayStr() As String

        Dim CNWeekDayName()

        ' Index 0 is only filler; Weekday with vbSunday returns 1-7, so index 1 is "日" (Sunday)
        ' through index 7, "六".
        CNWeekDayName = {"一", "日", "一", "二", "三", "四", "五", "六"}

        CNWeekDayStr = "星期" & CNWeekDayName(Weekday(mvarDate, vbSunday))

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         Constellation 根据输入的日期，返回星座
    '*
    '* 输入参数:
    '*      m        [IN]          月份
    '*      d        [IN]          日期
    '*
    '* 返回值：
    '*      String        星座
    '*
    '* 功能描述：
    '*             得到星座
    '*
    '*********************************************************************************
    Public Function Constellation(m As Integer, d As Integer) As String

        ' m： 月
        ' d： 日

        Dim Y As Integer
        Y = 2000

        Dim CurDate As Date
        ' Projects month and day onto the year 2000. Because 2000 is a leap year, 2/29 parses, and
        ' the ranges below can be written once.
        CurDate = CDate(CStr(m) & "/" & CStr(d) & "/" & CStr(Y))

        ' Capricorn straddles the year end, so it needs two ranges, one at the end of December and
        ' one at the start of January. The Case Else never triggers for valid input because the
        ' ranges cover the whole year.
        Select Case CurDate
            Case #3/21/2000# To #4/19/2000#
                Constellation = "白羊"
            Case #4/20/2000# To #5/20/2000#
                Constellation = "金牛"
            Case #5/21/2000# To #6/21/2000#
                Constellation = "双子"
            Case #6/22/2000# To #7/22/2000#
                Constellation = "巨蟹"
            Case #7/23/2000# To #8/22/2000#
                Constellation = "狮子"
            Case #8/23/2000# To #9/22/2000#
                Constellation = "处女"
            Case #9/23/2000# To #10/23/2000#
                Constellation = "天秤"
            Case #10/24/2000# To #11/21/2000#
                Constellation = "天蝎"
            Case #11/22/2000# To #12/21/2000#
                Constellation = "射手"
            Case #12/22/2000# To #12/31/2000#
                Constellation = "摩蝎"
            Case #1/1/2000# To #1/19/2000#
                Constellation = "摩蝎"
            Case #1/20/2000# To #2/18/2000#
                Constellation = "水瓶"
            Case #2/19/2000# To #3/20/2000#
                Constellation = "双鱼"
            Case Else
                Constellation = ""
        End Select

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         lYearDays        计算农历当年天数
    '*
    '* 输入参数:
    '*      y      [IN]          年份
    '*
    '* 返回值：
    '*      Integer              天数
    '*
    '* 功能描述：
    '*         返回农历当年天数
    '*
    '*********************************************************************************
    Private Function lYearDays(y As Integer) As Integer

        ' Direct table lookup, valid only for years 1900-2049. Other years fall outside the
        ' assigned entries or the array.
        lYearDays = LunarYearDays(y - 1900)

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         lMonthDays      传回农历y年m月的天数
    '*
    '* 输入参数:
    '*      y        [IN]          年份
    '*      m        [IN]          月份
    '*
    '* 返回值：
    '*      Integer                天数
    '*
    '* 功能描述：
    '*             传回农历 y年m月的总天数
    '*
    '*********************************************************************************
    Private Function lMonthDays(y As Integer, m As Integer) As Integer

        ' Shift binds tighter than And here, so the bit tested for month m is &H10000 shifted
        ' right by m, for example &H8000 for month 1. A nonzero result is taken as True and gives
        ' 30 days, otherwise 29.
        If (LunarInfo(y - 1900) And 268500991 And &H10000 >> m) Then
            lMonthDays = 30
        Else
            lMonthDays = 29
        End If

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         leapDays      传回农历该年闰月的天数
    '*
    '* 输入参数:
    '*      y        [IN]          年份
    '*
    '* 返回值：
    '*      Integer               天数
    '*
    '* 功能描述：
    '*         传回农历 y年闰月的天数
    '*
    '*********************************************************************************
    Private Function leapDays(y As Integer) As Integer

        If leapMonth(y) Then
            ' Only reached when the year has a leap month; the single bit &H10000 of the year's
            ' entry chooses 30 or 29 days.
            If LunarInfo(y - 1900) And &H10000 Then
                leapDays = 30
            Else
                leapDays = 29
            End If
        Else
            leapDays = 0
        End If

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         leapMonth      传回农历该年的闰月月份
    '*
    '* 输入参数:
    '*      y        [IN]          年份
    '*
    '* 返回值：
    '*      Integer                月份
    '*
    '* 功能描述：
    '*             传回农历y年的闰月月份
    '*          如没有返回0
    '*
    '*********************************************************************************
    Private Function leapMonth(y As Integer) As Integer

        Dim lMonth As Integer              ' 闰哪个月

        ' The low four bits hold the leap month number, with 0 meaning the year has none. Callers
        ' treat any nonzero value as "has a leap month".
        lMonth = LunarInfo(y - 1900) And &HF

        ' Empty branch; values 13-15 pass through unchanged.
        If lMonth > 12 Then
            ' 闰月个数 不会大于12
        End If

        leapMonth = lMonth

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         SolarDays      传回阳历y年m月的总天数
    '*
    '* 输入参数:
    '*      y        [IN]          年份
    '*      m        [IN]          月份
    '*
    '* 返回值：
    '*      Integer               天数
    '*
    '* 功能描述：
    '*             传回阳历 y年m月的总天数
    '*
    '*********************************************************************************
    Private Function SolarDays(y As Integer, m As Integer) As Integer

        ' February's length depends only on y Mod 4; every other month comes from SolarMonthObject
        ' at m - 1.
        If y Mod 4 = 0 Then
            If m = 2 Then
                SolarDays = 29
            Else
                SolarDays = SolarMonthObject(m - 1)
            End If
        Else
            If m = 2 Then
                SolarDays = 28
            Else
                SolarDays = SolarMonthObject(m - 1)
            End If
        End If

    End Function


    '*********************************************************************************
    '*
    '* 函数名称:
    '*         SolarInitDate      设置对象为您要描述的公历日期
    '*
    '* 输入参数:
    '*      y        [IN]          年份
    '*      m        [IN]          月份
    '*      d        [IN]          日份
    '*
    '* 返回值：
    '*      无
    '*
    '* 功能描述：
    '*         设置对象为您要描述的公历日期
    '*
    '*********************************************************************************
    Public Sub SolarInitDate(y As Integer, m As Integer, d As Integer)

        Dim i As Integer, leap As Integer, temp As Integer, offset As Integer


        ' Builds the stored Date first; New Date throws for an impossible y/m/d, and that happens
        ' before any field changes.
        mvarDate = New Date(y, m, d)

        mvarSolarYear = y
        mvarSolarMonth = m
        mvarSolarDay = d

        offset = 0
        temp = 0

        ' Days since 1900-01-30, the day before the first lunar date in the tables. 1900-01-31
        ' gives 1, which maps to lunar 1900, month 1, day 1.
        offset = mvarDate.Subtract(#1/30/1900#).Days

        ' Subtracts whole lunar years until the offset drops below 1. The year that made it drop
        ' is the one that contains the date.
        For i = 1900 To 2049
            temp = lYearDays(i)

            offset = offset - temp
            If offset < 1 Then
                Exit For
            End If

        Next i

        ' Adds the last subtracted year back, leaving a 1-based day number within the lunar year.
        ' For 1900-01-31 this restores offset 1.
        offset = offset + temp

        ' After Exit For, i still holds the matching year.
        mvarLunarYear = i

        leap = leapMonth(i)
        mvarIsLeap = False

        ' Walks the months the same way. A leap month is inserted as an extra step right after the
        ' regular month with the same number.
        For i = 1 To 12
            ' Enters the leap month once, when the loop reaches the month after it. mvarIsLeap
            ' then blocks a second entry.
            If leap > 0 And i = leap + 1 And mvarIsLeap = False Then
                mvarIsLeap = True
                ' Stepping i back makes the leap month report the same number as the month it
                ' follows. Next then brings i back up, so the following iteration handles the
                ' regular month after it. Example: with leap month 4, the steps are 1, 2, 3, 4,
                ' leap 4, 5 and so on.
                i = i - 1
                temp = leapDays(mvarLunarYear)

            Else
                temp = lMonthDays(mvarLunarYear, i)

            End If

            offset = offset - temp
            ' Stops in the month whose length pushed the running offset to zero or below.
            If offset <= 0 Then
                Exit For
            End If
        Next i

        ' Adds back that month's length to get the 1-based lunar day. Example: offset 1 in month 1
        ' stays 1, giving day 1.
        offset = offset + temp

        mvarLunarMonth = i
        mvarLunarDay = offset

    End Sub

    ''' <summary>
    ''' Reverse of SolarInitDate. It counts days from 1900-01-30 through whole lunar years, then
    ''' months, then d, and turns the total into a Gregorian date. LeapFlag only has effect when m
    ''' is that year's leap month.
    ''' </summary>
    Public Sub LunarInitDate(y As Integer, m As Integer, d As Integer, Optional ByVal LeapFlag As Boolean = False)

        ' y 农历年
        ' m 月
        ' d 日
        ' 设置对象为您要描述的农历日期

        Dim i As Integer, leap As Integer, temp As Integer, offset As Integer

        ' Stored as given, with no range check; d is not checked against the month's length.
        mvarLunarYear = y
        mvarLunarMonth = m
        mvarLunarDay = d

        offset = 0
        ' Sums the lengths of all earlier lunar years from LunarYearDays, the same table
        ' SolarInitDate subtracts from.
        For i = 1900 To y - 1
            temp = LunarYearDays(i - 1900)
            offset = offset + temp
        Next i

        leap = leapMonth(y)

        ' A leap request for a month that is not the leap month is dropped, so mvarIsLeap is only
        ' True when m actually has a leap twin.
        If m = leap Then
            mvarIsLeap = LeapFlag
        Else
            mvarIsLeap = False

        End If

        ' Months before the leap month, or a year without one, need only the regular months 1 to m
        ' - 1.
        If m < leap Or leap = 0 Then
            For i = 1 To m - 1
                temp = lMonthDays(y, i)
                offset = offset + temp
            Next i
        Else
            If Not mvarIsLeap Then
                For i = 1 To m - 1
                    temp = lMonthDays(y, i)
                    offset = offset + temp
                Next i

                ' For a month after the leap month, the leap month's days sit inside the months
                ' already passed and are added here. For m equal to the leap month in its regular
                ' form, nothing extra is added, because the leap month comes after it.
                If m > leap Then
                    temp = leapDays(y)
                    offset = offset + temp
                End If
            Else
                ' A date in the leap month must first pass the regular month with the same number,
                ' so months 1 to m are summed. Example: leap month 4 sums months 1-4 before adding
                ' d.
                For i = 1 To m
                    temp = lMonthDays(y, i)
                    offset = offset + temp
                Next i
            End If
        End If
        ' Adds the day. Lunar 1900-1-1 gives offset 1, which is 1900-01-31, matching
        ' SolarInitDate.
        offset = offset + d

        ' Adding the total to 1900-01-30 gives the Gregorian date.
        mvarDate = DateAdd("d", offset, #1/30/1900#)

        ' Refreshes the solar fields from the computed date so the solar-side properties agree
        ' with the lunar input.
        mvarSolarYear = Year(mvarDate)
        mvarSolarMonth = Month(mvarDate)
        mvarSolarDay = DateAndTime.Day(mvarDate)


    End Sub


    ''' <summary>
    ''' Assigned in the constructor; only CNDayStr indexes them.
    ''' </summary>
    Private nStr1 As Object
    Private nStr2 As Object
End Class
