' Runs a Windows Forms date utility with several tools: the difference between two dates in a
' chosen unit, adding or subtracting an amount from a date, a live countdown to a target time, and
' a Gregorian-to-lunar lookup done by get_nl and shown in a task dialog. When a required combo box
' is unset, the click handlers show command-link task dialogs; the chosen button ID minus 100
' becomes the combo index, and the same click then carries on. Button3 stores the countdown target
' in _countdownTarget and enables Timer1, whose ticks read it back. On Vista and later with
' composition on, Form1_Load extends the glass frame and sets a transparency key. Form1_Paint then
' covers everything below pMargins.Top, so glass shows only in the top strip.
Imports System.Runtime.InteropServices
Imports VistaControls.Dwm
Imports VistaControls.TaskDialog
Imports VistaControls
Imports System.Drawing.Drawing2D

Public Class Form1
    ''' <summary>
    ''' Holds the countdown target as an untyped Object. Button3 sets it from CountdownTargetPicker,
    ''' and Timer1_Tick compares Now against it on every tick.
    ''' </summary>
    Public _countdownTarget
    ''' <summary>
    ''' Only Top is ever assigned (100, in the constructor). Form1_Load passes these values to
    ''' DwmExtendFrameIntoClientArea and Form1_Paint uses the same values to choose what to cover,
    ''' so the two stay in step.
    ''' </summary>
    Private pMargins As Margins = New Margins()
    ''' <summary>
    ''' Sequential layout keeps the four Integers in declared order, which must match the native
    ''' MARGINS layout the DWM call reads by reference: left, right, top, bottom.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure Margins
        Public Left As Integer
        Public Right As Integer
        Public Top As Integer
        Public Bottom As Integer
    End Structure
    ''' <summary>
    ''' Returns an HRESULT, which Form1_Load ignores; only the ByRef flag is read.
    ''' </summary>
    <DllImport("dwmapi.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function DwmIsCompositionEnabled(ByRef pfEnabled As Boolean) As Integer
    End Function
    <DllImport("dwmapi.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMargin As Margins) As Integer
    End Function
    Public Sub New()
        ' Form1_Load and Form1_Paint both read this 100-pixel top margin.
        pMargins.Top = 100

        ' 此调用是设计器所必需的。
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Converts a Gregorian date to a lunar year, month and day string with the weekday appended.
    ''' Dates must fall inside the lunar years 1921 to 2099 that nlry covers. Otherwise nlry or rz is
    ''' indexed out of range.
    ''' </summary>
    Private Function get_nl(ByVal curTime As Date) As String
        ' Every local is an Object, so the arithmetic and comparisons below are late-bound, and
        ' Int(x / 2) divides as floating point and then floors.
        Dim year As Object, month As Object, day As Object, ry As Object
        Dim rq As Object, rm As Object, i As Object, D As Object, M As Object
        Dim t As Object, mb As Object, md As Object, mm As Object
        Dim wd As Object, nl As Object
        ' ry2, rz and yf start their real entries at index 1, so Weekday's 1 to 7, the lunar day
        ' number and the lunar month number index them directly.
        Dim ry2(7), zwrq(11), nlry(178), gan(9), zhi(11), s(11), rz(30), yf(12)
        ry2(0) = "   *   "
        ry2(1) = "星期日"
        ry2(2) = "星期一"
        ry2(3) = "星期二"
        ry2(4) = "星期三"
        ry2(5) = "星期四"
        ry2(6) = "星期五"
        ry2(7) = "星期六"
        gan(0) = "甲"
        gan(1) = "乙"
        gan(2) = "丙"
        gan(3) = "丁"
        gan(4) = "戊"
        gan(5) = "己"
        gan(6) = "庚"
        gan(7) = "辛"
        gan(8) = "壬"
        gan(9) = "癸"
        zhi(0) = "子"
        zhi(1) = "丑"
        zhi(2) = "寅"
        zhi(3) = "卯"
        zhi(4) = "辰"
        zhi(5) = "巳"
        zhi(6) = "午"
        zhi(7) = "未"
        zhi(8) = "申"
        zhi(9) = "酉"
        zhi(10) = "戌"
        zhi(11) = "亥"
        s(0) = "鼠"
        s(1) = "牛"
        s(2) = "虎"
        s(3) = "兔"
        s(4) = "龙"
        s(5) = "蛇"
        s(6) = "马"
        s(7) = "羊"
        s(8) = "猴"
        s(9) = "鸡"
        s(10) = "狗"
        s(11) = "猪"
        rz(0) = "*"
        rz(1) = "初一"
        rz(2) = "初二"
        rz(3) = "初三"
        rz(4) = "初四"
        rz(5) = "初五"
        rz(6) = "初六"
        rz(7) = "初七"
        rz(8) = "初八"
        rz(9) = "初九"
        rz(10) = "初十"
        rz(11) = "十一"
        rz(12) = "十二"
        rz(13) = "十三"
        rz(14) = "十四"
        rz(15) = "十五"
        rz(16) = "十六"
        rz(17) = "十七"
        rz(18) = "十八"
        rz(19) = "十九"
        rz(20) = "二十"
        rz(21) = "廿一"
        rz(22) = "廿二"
        rz(23) = "廿三"
        rz(24) = "廿四"
        rz(25) = "廿五"
        rz(26) = "廿六"
        rz(27) = "廿七"
        rz(28) = "廿八"
        rz(29) = "廿九"
        rz(30) = "三十"
        yf(0) = "*"
        yf(1) = "正"
        yf(2) = "二"
        yf(3) = "三"
        yf(4) = "四"
        yf(5) = "五"
        yf(6) = "六"
        yf(7) = "七"
        yf(8) = "八"
        yf(9) = "九"
        yf(10) = "十"
        yf(11) = "十一"
        yf(12) = "腊"
        ' zwrq holds the days elapsed before each month in a non-leap year, e.g. zwrq(2) = 59 = 31
        ' + 28 for March.
        zwrq(0) = 0
        zwrq(1) = 31
        zwrq(2) = 59
        zwrq(3) = 90
        zwrq(4) = 120
        zwrq(5) = 151
        zwrq(6) = 181
        zwrq(7) = 212
        zwrq(8) = 243
        zwrq(9) = 273
        zwrq(10) = 304
        zwrq(11) = 334
        ' The loop below reads one entry per lunar year starting at 1921. If bit md is set, that
        ' month has 30 days, otherwise 29. Entries of 4095 or more are read as 13-month years, and
        ' Int(entry / 65536) gives the count after which the extra month falls.
        nlry(0) = 2635
        nlry(1) = 333387
        nlry(2) = 1701
        nlry(3) = 1748
        nlry(4) = 267701
        nlry(5) = 694
        nlry(6) = 2391
        nlry(7) = 133423
        nlry(8) = 1175
        nlry(9) = 396438
        nlry(10) = 3402
        nlry(11) = 3749
        nlry(12) = 331177
        nlry(13) = 1453
        nlry(14) = 694
        nlry(15) = 201326
        nlry(16) = 2350
        nlry(17) = 465197
        nlry(18) = 3221
        nlry(19) = 3402
        nlry(20) = 400202
        nlry(21) = 2901
        nlry(22) = 1386
        nlry(23) = 267611
        nlry(24) = 605
        nlry(25) = 2349
        nlry(26) = 137515
        nlry(27) = 2709
        nlry(28) = 464533
        nlry(29) = 1738
        nlry(30) = 2901
        nlry(31) = 330421
        nlry(32) = 1242
        nlry(33) = 2651
        nlry(34) = 199255
        nlry(35) = 1323
        nlry(36) = 529706
        nlry(37) = 3733
        nlry(38) = 1706
        nlry(39) = 398762
        nlry(40) = 2741
        nlry(41) = 1206
        nlry(42) = 267438
        nlry(43) = 2647
        nlry(44) = 1318
        nlry(45) = 204070
        nlry(46) = 3477
        nlry(47) = 461653
        nlry(48) = 1386
        nlry(49) = 2413
        nlry(50) = 330077
        nlry(51) = 1197
        nlry(52) = 2637
        nlry(53) = 268877
        nlry(54) = 3365
        nlry(55) = 531109
        nlry(56) = 2900
        nlry(57) = 2922
        nlry(58) = 398042
        nlry(59) = 2395
        nlry(60) = 1179
        nlry(61) = 267415
        nlry(62) = 2635
        nlry(63) = 661067
        nlry(64) = 1701
        nlry(65) = 1748
        nlry(66) = 398772
        nlry(67) = 2742
        nlry(68) = 2391
        nlry(69) = 330031
        nlry(70) = 1175
        nlry(71) = 1611
        nlry(72) = 200010
        nlry(73) = 3749
        nlry(74) = 527717
        nlry(75) = 1452
        nlry(76) = 2742
        nlry(77) = 332397
        nlry(78) = 2350
        nlry(79) = 3222
        nlry(80) = 268949
        nlry(81) = 3402
        nlry(82) = 3493
        nlry(83) = 133973
        nlry(84) = 1386
        nlry(85) = 464219
        nlry(86) = 605
        nlry(87) = 2349
        nlry(88) = 334123
        nlry(89) = 2709
        nlry(90) = 2890
        nlry(91) = 267946
        nlry(92) = 2773
        nlry(93) = 592565
        nlry(94) = 1210
        nlry(95) = 2651
        nlry(96) = 395863
        nlry(97) = 1323
        nlry(98) = 2707
        nlry(99) = 265877
        nlry(100) = 1706
        nlry(101) = 2773
        nlry(102) = 133557
        nlry(103) = 1206
        nlry(104) = 398510
        nlry(105) = 2638
        nlry(106) = 3366
        nlry(107) = 335142
        nlry(108) = 3411
        nlry(109) = 1450
        nlry(110) = 200042
        nlry(111) = 2413
        nlry(112) = 723293
        nlry(113) = 1197
        nlry(114) = 2637
        nlry(115) = 399947
        nlry(116) = 3365
        nlry(117) = 3410
        nlry(118) = 334676
        nlry(119) = 2906
        nlry(120) = 1389
        nlry(121) = 133467
        nlry(122) = 1179
        nlry(123) = 464023
        nlry(124) = 2635
        nlry(125) = 2725
        nlry(126) = 333477
        nlry(127) = 1746
        nlry(128) = 2778
        nlry(129) = 199350
        nlry(130) = 2359
        nlry(131) = 526639
        nlry(132) = 1175
        nlry(133) = 1611
        nlry(134) = 396618
        nlry(135) = 3749
        nlry(136) = 1714
        nlry(137) = 267628
        nlry(138) = 2734
        nlry(139) = 2350
        nlry(140) = 203054
        nlry(141) = 3222
        nlry(142) = 465557
        nlry(143) = 3402
        nlry(144) = 3493
        nlry(145) = 330581
        nlry(146) = 1386
        nlry(147) = 2669
        nlry(148) = 264797
        nlry(149) = 1325
        nlry(150) = 529707
        nlry(151) = 2709
        nlry(152) = 2890
        nlry(153) = 399018
        nlry(154) = 2773
        nlry(155) = 1370
        nlry(156) = 267450
        nlry(157) = 2651
        nlry(158) = 1323
        nlry(159) = 202023
        nlry(160) = 1683
        nlry(161) = 462419
        nlry(162) = 1706
        nlry(163) = 2773
        nlry(164) = 330165
        nlry(165) = 1206
        nlry(166) = 2647
        nlry(167) = 264782
        nlry(168) = 3350
        nlry(169) = 531750
        nlry(170) = 3410
        nlry(171) = 3498
        nlry(172) = 396650
        nlry(173) = 1389
        nlry(174) = 1198
        nlry(175) = 267421
        nlry(176) = 2605
        nlry(177) = 3349
        nlry(178) = 138021
        year = DateAndTime.Year(curTime)
        month = DateAndTime.Month(curTime)
        day = curTime.Day
        rq = year & "年"
        If month < 10 Then
            rq = rq & "0" & month & "月"
        Else
            rq = rq & month & "月"
        End If
        If day < 10 Then
            rq = rq & "0" & day & "日"
        Else
            rq = rq & day & "日"
        End If
        ' With Sunday first, Weekday returns 1 for Sunday through 7 for Saturday, matching ry2(1)
        ' to ry2(7).
        wd = Weekday(curTime, FirstDayOfWeek.Sunday)
        rm = ry2(wd)
        ' D is a 1-based day count from the start of the table. For 8 February 1921 it gives 0 + 0
        ' + 8 + 31 - 38 = 1. Int((year - 1921) / 4) adds one day for each earlier year divisible
        ' by 4, from 1924 on.
        D = (year - 1921) * 365 + Int((year - 1921) / 4) + day + zwrq(month - 1) - 38
        ' The current year's extra day counts only once February is past.
        If (year Mod 4 = 0) And (month > 2) Then
            D = D + 1
        End If
        ' t flags that the month holding D was found, so the outer loop can stop; mm counts the
        ' lunar years skipped.
        t = 0
        mm = 0
        Do
            ' The threshold picks 12 months (md from 11 down to 0) or 13 months (md from 12 down
            ' to 0).
            If nlry(mm) < 4095 Then
                mb = 11
            Else
                mb = 12
            End If
            md = mb

            ' Walks the months from the highest bit down, subtracting each month's length from D
            ' until D fits. D is then the day of the month.
            Do Until md < 0
                M = nlry(mm)
                ' Shifting right md times and then taking Mod 2 isolates bit md.
                For i = 1 To md
                    M = Int(M / 2)
                Next
                M = M Mod 2
                ' E.g. D = 35 with a 30-day first month: 35 > 30, so D becomes 5 and the next
                ' month is tried, where 5 fits and t becomes 1.
                If D <= (29 + M) Then
                    t = 1
                    Exit Do
                End If
                D = D - 29 - M
                md = md - 1
            Loop
            If t = 1 Then
                Exit Do
            End If
            mm = mm + 1
        Loop
        ' mb - md + 1 turns the bit position back into a 1-based count of months into the year.
        year = 1921 + mm
        month = mb - md + 1
        day = D
        ' Example with Int(entry / 65536) = 4: counted month 5 becomes -4, shown as 闰四月, and
        ' counted month 6 becomes 5. Twelve-month years keep the plain count.
        If mb = 12 Then
            If month = Int(nlry(mm) / 65536) + 1 Then
                month = 1 - month
            ElseIf month > Int(nlry(mm) / 65536) + 1 Then
                month = month - 1
            End If
        End If
        ' (year - 4) Mod 60 is the position in the 60-year cycle, e.g. 1924 gives 0, so 甲, 子 and
        ' 鼠.
        nl = "农历" & gan(((year - 4) Mod 60) Mod 10) & zhi(((year - 4) Mod 60) Mod 12) & "年"
        nl = nl & "(" & s(((year - 4) Mod 60) Mod 12) & ")"
        ' A negative month marks the leap month, and its absolute value indexes yf.
        If month < 1 Then
            ry = "闰" & yf(-1 * month)
        Else
            ry = yf(month)
        End If
        ry = ry & "月"
        ry = ry & rz(day)
        get_nl = nl & ry
        Return (nl & ry & rm)
    End Function
    ''' <summary>
    ''' Shows the absolute difference between the two pickers in DiffUnitCombo's unit. If the unit
    ''' dialog closes without a unit button, the index stays -1 and Case Else leaves DifferenceBox
    ''' unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each button ID is 100 plus the DiffUnitCombo index of the same unit (季, 年, 日, 月, 周), clear
        ' of the ids of OK (1) and the close box (2), which leave the unit unset.
        Dim c As New VistaControls.TaskDialog.CustomButton(102, "选择单位""日""" & vbLf & "将计算结果的单位设为""日""")
        Dim c1 As New VistaControls.TaskDialog.CustomButton(103, "选择单位""月""" & vbLf & "将计算结果的单位设为""月""")
        Dim c2 As New VistaControls.TaskDialog.CustomButton(101, "选择单位""年""" & vbLf & "将计算结果的单位设为""年""")
        Dim c3 As New VistaControls.TaskDialog.CustomButton(104, "选择单位""周""" & vbLf & "将计算结果的单位设为""周""")
        Dim c4 As New VistaControls.TaskDialog.CustomButton(100, "选择单位""季度""" & vbLf & "将计算结果的单位设为""季度""")
        Dim but As CustomButton() = New CustomButton() {c, c1, c2, c3, c4}
        ' Built on every click but shown only when no unit is selected.
        Dim d3 As New VistaControls.TaskDialog.TaskDialog("拜托，没有些单位是要扣分的！", "错误提示", "请选择单位。", TaskDialogButton.OK, TaskDialogIcon.SecurityShieldBlue)
        d3.CustomButtons = but
        d3.UseCommandLinks = True
        Dim z5 As Results
        If DiffUnitCombo.SelectedIndex = -1 Then
            z5 = d3.Show()
            ' Setting the combo here lets the Select Case below compute in this same click.
            If z5.ButtonID >= 100 Then DiffUnitCombo.SelectedIndex = z5.ButtonID - 100
        End If
        Select Case DiffUnitCombo.SelectedIndex
            Case 2
                ' The day case applies .Date to both values so time of day drops out; the other
                ' units pass the full values. DateDiff counts boundaries crossed, e.g. months from
                ' 31 January to 1 February gives 1. Math.Abs makes the order of the pickers
                ' irrelevant.
                DifferenceBox.Text = Math.Abs(DateDiff(DateInterval.Day, StartDatePicker.Value.Date, EndDatePicker.Value.Date, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1))
            Case 3
                DifferenceBox.Text = Math.Abs(DateDiff(DateInterval.Month, StartDatePicker.Value, EndDatePicker.Value, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1))
            Case 1
                DifferenceBox.Text = Math.Abs(DateDiff(DateInterval.Year, StartDatePicker.Value, EndDatePicker.Value, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1))
            Case 4
                ' WeekOfYear counts calendar-week boundaries, with weeks starting on Monday as
                ' passed here.
                DifferenceBox.Text = Math.Abs(DateDiff(DateInterval.WeekOfYear, StartDatePicker.Value, EndDatePicker.Value, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1))
            Case 0
                DifferenceBox.Text = Math.Abs(DateDiff(DateInterval.Quarter, StartDatePicker.Value, EndDatePicker.Value, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1))
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Sets ResultDatePicker to BaseDatePicker plus or minus AmountBox, in AddUnitCombo's unit.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Any runtime error in this handler jumps to L1's message, not only a failed number
        ' conversion. An out-of-range date assigned to the picker also lands there.
        On Error GoTo L1
        Dim c As New VistaControls.TaskDialog.CustomButton(100, "选择操作""加""" & vbLf & "计算结果将成为输入日期加上所输入值。")
        Dim c1 As New VistaControls.TaskDialog.CustomButton(101, "选择操作""减""" & vbLf & "计算结果将成为输入日期减去所输入值。")
        Dim but As CustomButton() = New CustomButton() {c, c1}
        Dim d3 As New VistaControls.TaskDialog.TaskDialog("同学，你是要加呀？还是要减呀？", "错误提示", "请选择""加""或""减""。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
        d3.CustomButtons = but
        d3.UseCommandLinks = True

        ' These IDs are 100 plus AddUnitCombo's order (年, 季, 月, 日, 周), which differs from
        ' DiffUnitCombo's order.
        Dim c4 As New VistaControls.TaskDialog.CustomButton(103, "选择单位""日""" & vbLf & "将输入值的单位设为""日""")
        Dim c5 As New VistaControls.TaskDialog.CustomButton(102, "选择单位""月""" & vbLf & "将输入值的单位设为""月""")
        Dim c6 As New VistaControls.TaskDialog.CustomButton(100, "选择单位""年""" & vbLf & "将输入值的单位设为""年""")
        Dim c7 As New VistaControls.TaskDialog.CustomButton(104, "选择单位""周""" & vbLf & "将输入值的单位设为""周""")
        Dim c8 As New VistaControls.TaskDialog.CustomButton(101, "选择单位""季度""" & vbLf & "将输入值的单位设为""季度""")
        Dim but1 As CustomButton() = New CustomButton() {c4, c5, c6, c7, c8}
        Dim d4 As New VistaControls.TaskDialog.TaskDialog("拜托，没有些单位是要扣分的！", "错误提示", "请选择单位。", TaskDialogButton.OK, TaskDialogIcon.SecurityShieldBlue)
        d4.CustomButtons = but1
        d4.UseCommandLinks = True

        Dim z2 As Results, z4 As Results
        ' The ElseIf allows at most one prompt per click. If the operation is missing, the unit
        ' prompt waits for a later click, and an unset unit falls to Case Else without changing
        ' the result.
        If OperationCombo.SelectedIndex = -1 Then
            z2 = d3.Show()
            If z2.ButtonID >= 100 Then OperationCombo.SelectedIndex = z2.ButtonID - 100
        ElseIf AddUnitCombo.SelectedIndex = -1 Then
            z4 = d4.Show()
            If z4.ButtonID >= 100 Then AddUnitCombo.SelectedIndex = z4.ButtonID - 100
        End If
        If OperationCombo.SelectedIndex = 0 Then
            Select Case AddUnitCombo.SelectedIndex
                Case 3
                    ' CDbl throws on non-numeric text, and On Error sends that to L1.
                    ResultDatePicker.Value = DateAdd(DateInterval.Day, CDbl(AmountBox.Text), BaseDatePicker.Value)
                Case 2
                    ResultDatePicker.Value = DateAdd(DateInterval.Month, CDbl(AmountBox.Text), BaseDatePicker.Value)
                Case 0
                    ResultDatePicker.Value = DateAdd(DateInterval.Year, CDbl(AmountBox.Text), BaseDatePicker.Value)
                Case 4
                    ResultDatePicker.Value = DateAdd(DateInterval.WeekOfYear, CDbl(AmountBox.Text), BaseDatePicker.Value)
                Case 1
                    ResultDatePicker.Value = DateAdd(DateInterval.Quarter, CDbl(AmountBox.Text), BaseDatePicker.Value)
                Case Else

            End Select
        ElseIf OperationCombo.SelectedIndex = 1 Then
            Select Case AddUnitCombo.SelectedIndex
                Case 3
                    ' Subtraction negates the text directly, and the late-bound conversion to
                    ' Double also throws on non-numeric text, so that case reaches L1 as well.
                    ResultDatePicker.Value = DateAdd(DateInterval.Day, -AmountBox.Text, BaseDatePicker.Value)
                Case 2
                    ResultDatePicker.Value = DateAdd(DateInterval.Month, -AmountBox.Text, BaseDatePicker.Value)
                Case 0
                    ResultDatePicker.Value = DateAdd(DateInterval.Year, -AmountBox.Text, BaseDatePicker.Value)
                Case 4
                    ResultDatePicker.Value = DateAdd(DateInterval.WeekOfYear, -AmountBox.Text, BaseDatePicker.Value)
                Case 1
                    ResultDatePicker.Value = DateAdd(DateInterval.Quarter, -AmountBox.Text, BaseDatePicker.Value)
                Case Else

            End Select
        End If
        ' Keeps the success path from falling through into the error message under L1.
        Exit Sub
L1:
        VistaControls.TaskDialog.TaskDialog.Show("同志，我们这里不太欢迎其他字符……", "错误提示", "请确认您输入的是数字。", TaskDialogButton.OK, TaskDialogIcon.SecurityShield)
    End Sub


    ''' <summary>
    ''' The countdown starts only here. Each tick re-reads _countdownTarget, so pressing again with
    ''' a new date retargets the running timer.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        _countdownTarget = CountdownTargetPicker.Value
        Timer1.Enabled = True

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ht
        ht = Now
        If ht < _countdownTarget Then
            ' DateDiff(target, now) is negative while the target is ahead, so * -1 gives the
            ' seconds left. E.g. total = 90061 = 86400 + 3600 + 60 + 1 shows 1天1时 then 1分1秒.
            Dim total As Long = DateDiff(DateInterval.Second, _countdownTarget, ht, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) * -1
            CountdownText.Text = total \ 86400 & "天" & (total \ 3600) Mod 24 & "时" & vbCrLf & (total \ 60) Mod 60 & "分" & total Mod 60 & "秒"
        Else
            ' Once the target is reached or passed, this text replaces the countdown on each tick
            ' while Timer1 stays enabled.
            CountdownText.Text = "同学，请不要把" & vbCrLf & "过去的日子" & vbCrLf & "填在上面，OK？"
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

    End Sub
    ''' <summary>
    ''' The version check keeps dwmapi.dll from being called on Windows before Vista, where the DLL
    ''' does not exist and the P/Invoke would throw.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CompositionEnabled As Boolean = False
        If Environment.OSVersion.Version.Major >= 6 Then '6 = Vista
            DwmIsCompositionEnabled(CompositionEnabled)
            ' Without composition no glass can render, so the form keeps its normal background.
            If CompositionEnabled Then
                VistaControls.Dwm.DwmManager.EnableGlassFrame(Me, New VistaControls.Dwm.Margins(0, 0, 120, 0))
                DwmExtendFrameIntoClientArea(Me.Handle, pMargins)
                ' With BackColor equal to the TransparencyKey, unpainted client pixels become
                ' transparent. Form1_Paint covers everything below pMargins.Top in the Control
                ' colour, so only the top strip keeps the key colour.
                Me.TransparencyKey = Color.FromArgb(250, 250, 1)
                Me.BackColor = Me.TransparencyKey
            End If
        End If
    End Sub

    ''' <summary>
    ''' Repaints the area inside pMargins on every paint. With Left, Right and Bottom at zero, that
    ''' is the full width from y = 100 to the bottom.
    ''' </summary>
    Private Sub Form1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' This check does not test composition, so with composition off on Vista or later the same
        ' rectangle is still filled in the Control colour.
        If Environment.OSVersion.Version.Major >= 6 Then '6 = Vista

            With e.Graphics
                Using b As SolidBrush = New SolidBrush(SystemColors.Control)
                    .FillRectangle(b, pMargins.Left, pMargins.Top, Me.ClientRectangle.Width - pMargins.Left - pMargins.Right, Me.ClientRectangle.Height - pMargins.Top - pMargins.Bottom)
                End Using
            End With
        End If
    End Sub

    ''' <summary>
    ''' Buttons 5, 4, 6 and 7 switch TabControl1 to tabs 1 through 4.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.TabControl1.SelectedIndex = 1
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.TabControl1.SelectedIndex = 2
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.TabControl1.SelectedIndex = 3
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.TabControl1.SelectedIndex = 4
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Shows the selected calendar date in long format as the heading and get_nl's lunar text
        ' as the content, so get_nl's year range applies to whatever date is selected.
        VistaControls.TaskDialog.TaskDialog.Show(FormatDateTime(Me.MonthCalendar1.SelectionRange.Start, DateFormat.LongDate), "农历信息", get_nl(Me.MonthCalendar1.SelectionRange.Start), TaskDialogButton.OK, TaskDialogIcon.SecuritySuccess)
    End Sub
End Class
