Imports Microsoft.WindowsAPICodePack.Taskbar

' What the calculator does, through its forms as MDIParent1 opens them.
Public Class CalculatorTests
    Implements IDisposable

    ''' <summary>
    ''' MySettings.Default is one shared instance, so what a test stores in it stays for the next
    ''' test unless the constructor resets it.
    ''' </summary>
    Private ReadOnly settings As 多功能计算器.My.MySettings = 多功能计算器.My.MySettings.Default
    Private main As 多功能计算器.MDIParent1

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this reset runs before every one: the
    ''' registration code is cleared and the trial start becomes today.
    ''' </summary>
    Public Sub New()
        ' vbnc and explorer stand-ins, as the README's start command puts them on PATH.
        Dim tools As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/tools"))
        ' The StartsWith check keeps the tools folder from being prepended again by each later
        ' test; the colon is the Unix PATH separator.
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(tools) Then Environment.SetEnvironmentVariable("PATH", tools & ":" & Environment.GetEnvironmentVariable("PATH"))
        settings.a = ""
        settings.dt = Today
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, because disposing a form takes it out of OpenForms and would
        ' change the collection while it is being walked.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Show runs inside Answering, whose returned texts the start-up tests search for the trial
    ''' message.
    ''' </summary>
    Private Function OpenMain() As List(Of String)
        main = New 多功能计算器.MDIParent1
        Return Answering(Sub() main.Show())
    End Function

    ''' <summary>
    ''' Form.Show raises Load, so the form's own setup has run before a test sets its controls.
    ''' </summary>
    Private Function Shown(Of T As {Form, New})() As T
        Dim form As New T
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartShowsTheMachineCodeAndTheTrialDaysLeft()
        ' Three days used of a thirty-day trial: the expected message counts 30 − 3 = 27 days.
        settings.dt = Today.AddDays(-3)
        Dim seen As List(Of String) = OpenMain()
        Assert.Matches("^机器码：-?\d+$", main.mccd.Text)
        Assert.Contains(seen, Function(s) s.Contains("您可以使用本软件27天"))
    End Sub

    <Fact>
    Public Sub FirstStartKeepsTodayAndAnEndedTrialCountsNoDays()
        ' Opening with this old stored date must leave today in its place; then, with thirty days
        ' used, no days-left message may appear at all.
        settings.dt = #8/8/1908#
        OpenMain()
        Assert.Equal(Today, settings.dt)
        main.Dispose()
        settings.dt = Today.AddDays(-30)
        Assert.DoesNotContain(OpenMain(), Function(s) s.Contains("您可以使用本软件"))
    End Sub

    <Fact>
    Public Sub RegistrationPanelRefusesAWrongCode()
        OpenMain()
        main.ToolStripButton7.PerformClick()
        Assert.True(main.orz.Visible)
        Assert.Equal("关闭", main.ToolStripButton7.Text)
        main.asd.Text = "0123456789"
        Assert.Contains(Answering(Sub() main.Button1.PerformClick()), Function(s) s.Contains("注册码错误。请重试。"))
        Assert.Equal("", settings.a)
    End Sub

    <Theory>
    <InlineData(0, TaskbarProgressBarState.Normal, 30)>
    <InlineData(22, TaskbarProgressBarState.Error, 8)>
    <InlineData(27, TaskbarProgressBarState.Paused, 3)>
    Public Sub TaskbarShowsTheTrialDaysLeft(ByVal daysUsed As Integer, ByVal state As TaskbarProgressBarState, ByVal left As Integer)
        ' The value is 30 minus the days used (0 gives 30, 22 gives 8, 27 gives 3) against a
        ' maximum of 30, and the state follows it: Normal at 30 left, Error at 8, Paused at 3.
        settings.dt = Today.AddDays(-daysUsed)
        OpenMain()
        Pump(500)
        Assert.Equal(state, TaskbarManager.Instance.ProgressState)
        Assert.Equal(left, TaskbarManager.Instance.ProgressValue)
        Assert.Equal(30, TaskbarManager.Instance.ProgressMaximum)
    End Sub

    <Fact>
    Public Sub TypedExpressionIsCalculated()
        OpenMain()
        ' 7, not 9, shows multiplication is done before addition.
        main.cacbox.Text = "1+2*3"
        main.cacstright.PerformClick()
        Assert.Equal("1+2*3 = 7", main.cacbox.Text)
        ' An unfinished expression keeps its text and gets an error after the equals sign instead
        ' of a value.
        main.cacbox.Text = "1+"
        main.cacstright.PerformClick()
        Assert.Matches("^1\+ = .*expected", main.cacbox.Text)
    End Sub

    <Fact>
    Public Sub EachButtonOpensItsWindow()
        OpenMain()
        For Each pair In {Tuple.Create(main.Button2, GetType(多功能计算器.Form1)), Tuple.Create(main.Button3, GetType(多功能计算器.Form2)),
                          Tuple.Create(main.Button4, GetType(多功能计算器.Form3)), Tuple.Create(main.Button5, GetType(多功能计算器.Form4)),
                          Tuple.Create(main.Button6, GetType(多功能计算器.LoanCalculatorForm))}
            pair.Item1.PerformClick()
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) f.GetType() Is pair.Item2 AndAlso f.Visible)
        Next
    End Sub

    <Fact>
    Public Sub DateDifferenceInTheChosenOrAskedUnit()
        Dim form = Shown(Of 多功能计算器.Form1)()
        form.Button5.PerformClick()
        ' Index 2 counts days: 1/31/2020 to 3/1/2020 spans the 29 days of leap-year February plus
        ' one, 30; index 3 gives 2, the month boundaries crossed from January to March.
        form.StartDatePicker.Value = #1/31/2020#
        form.EndDatePicker.Value = #3/1/2020#
        form.DiffUnitCombo.SelectedIndex = 2
        form.Button1.PerformClick()
        Assert.Equal("30", form.DifferenceBox.Text)
        form.DiffUnitCombo.SelectedIndex = 3
        form.Button1.PerformClick()
        Assert.Equal("2", form.DifferenceBox.Text)
        ' With no unit chosen, the answered unit 周 (weeks) must become index 4, and 30 days give 4
        ' whole weeks.
        form.DiffUnitCombo.SelectedIndex = -1
        Answering(Sub() form.Button1.PerformClick(), "选择单位""周""")
        Assert.Equal(4, form.DiffUnitCombo.SelectedIndex)
        Assert.Equal("4", form.DifferenceBox.Text)
        ' One second short of a full year still counts 365 days, so days go by calendar date, not
        ' by whole 24-hour spans, which would give 364.
        form.StartDatePicker.Value = #12/15/2026 10:00:01 AM#
        form.EndDatePicker.Value = #12/15/2027 10:00:00 AM#
        form.DiffUnitCombo.SelectedIndex = 2
        form.Button1.PerformClick()
        Assert.Equal("365", form.DifferenceBox.Text)
    End Sub

    <Fact>
    Public Sub AmountIsAddedOrSubtractedAndAMissingChoiceIsAsked()
        Dim form = Shown(Of 多功能计算器.Form1)()
        form.Button4.PerformClick()
        form.BaseDatePicker.Value = #1/31/2020#
        form.AmountBox.Text = "1"
        ' Adding one month (operation 0, unit 2) to 1/31/2020 clamps to the last day of February,
        ' 2/29 in this leap year.
        form.OperationCombo.SelectedIndex = 0
        form.AddUnitCombo.SelectedIndex = 2
        form.Button2.PerformClick()
        Assert.Equal(#2/29/2020#, form.ResultDatePicker.Value.Date)
        ' With no operation chosen the answer 减 (subtract) is used; unit 3 then takes one day off,
        ' giving 1/30.
        form.OperationCombo.SelectedIndex = -1
        form.AddUnitCombo.SelectedIndex = 3
        Answering(Sub() form.Button2.PerformClick(), "选择操作""减""")
        Assert.Equal(#1/30/2020#, form.ResultDatePicker.Value.Date)
        ' Only a unit is answered here, so the subtraction chosen in the previous step must still
        ' be selected: 1/31 minus a week is 1/24.
        form.AddUnitCombo.SelectedIndex = -1
        Answering(Sub() form.Button2.PerformClick(), "选择单位""周""")
        Assert.Equal(#1/24/2020#, form.ResultDatePicker.Value.Date)
        form.AmountBox.Text = "abc"
        Assert.Contains(Answering(Sub() form.Button2.PerformClick()), Function(s) s.Contains("请确认您输入的是数字。"))
    End Sub

    <Fact>
    Public Sub CountdownShowsTheTimeLeftOrRefusesAPastDate()
        Dim form = Shown(Of 多功能计算器.Form1)()
        form.Button6.PerformClick()
        ' A day, two hours and five minutes ahead must still read 1天2时 after the pumping; a past
        ' date gives the refusal text instead.
        form.CountdownTargetPicker.Value = Date.Now.AddDays(1).AddHours(2).AddMinutes(5)
        form.Button3.PerformClick()
        Pump(1200)
        Assert.StartsWith("1天2时", form.CountdownText.Text)
        form.CountdownTargetPicker.Value = Date.Now.AddDays(-1)
        form.Button3.PerformClick()
        Pump(1200)
        Assert.StartsWith("同学，请不要把", form.CountdownText.Text)
    End Sub

    <Fact>
    Public Sub LunarDateOfTheChosenDayAndTheTabButtons()
        Dim form = Shown(Of 多功能计算器.Form1)()
        ' Each tab button selects its own page: Button5 the second, Button4 the third, Button6 the
        ' fourth, Button7 the fifth.
        For Each pair In {Tuple.Create(form.Button5, 1), Tuple.Create(form.Button4, 2), Tuple.Create(form.Button6, 3), Tuple.Create(form.Button7, 4)}
            pair.Item1.PerformClick()
            Assert.Equal(pair.Item2, form.TabControl1.SelectedIndex)
        Next
        ' 25 January 2020, a Saturday, was the first day of the lunar year of the rat.
        form.MonthCalendar1.SetDate(#1/25/2020#)
        Assert.Contains(Answering(Sub() form.Button8.PerformClick()), Function(s) s.Contains("农历庚子年(鼠)正月初一星期六"))
        form.MonthCalendar1.SetDate(#12/15/2026#)
        Assert.Contains(Answering(Sub() form.Button8.PerformClick()), Function(s) s.Contains("农历丙午年(马)十一月初七星期二"))
    End Sub

    <Theory>
    <InlineData(0, "2", "", "", 4 * Math.PI, 4 * Math.PI)>
    <InlineData(1, "2", "3", "", 6, 10)>
    <InlineData(2, "3", "4", "5", 6, 12)>
    Public Sub ShapeAreaAndPerimeter(ByVal shape As Integer, ByVal a As String, ByVal b As String, ByVal c As String, ByVal area As Double, ByVal perimeter As Double)
        Dim form = Shown(Of 多功能计算器.Form2)()
        Dim radios = {form.CircleRadio, form.RectangleRadio, form.TriangleRadio}
        ' Checking a radio runs ShapeRadio_CheckedChanged, so the second box is on for rectangle
        ' and triangle and the third for triangle only.
        radios(shape).Checked = True
        Assert.Equal(shape > 0, form.SecondBox.Enabled)
        Assert.Equal(shape = 2, form.ThirdBox.Enabled)
        ' Empty boxes for unused sides pass, because Button1_Click converts only the boxes the
        ' chosen shape reads; for the 3, 4, 5 triangle s = 6 and the area is √(6·3·2·1) = 6.
        form.FirstBox.Text = a
        form.SecondBox.Text = b
        form.ThirdBox.Text = c
        form.Button1.PerformClick()
        Assert.Equal("面积 " & area & "  周长 " & perimeter, form.ResultBox.Text)
        form.FirstBox.Text = "x"
        Assert.Contains(Answering(Sub() form.Button1.PerformClick()), Function(s) s.Contains("请确认您输入的是数字。"))
    End Sub

    ''' <summary>
    ''' Worked cases: 1°30′40″ + 2°40′30″ carries 70″ into 1′10″ and 71′ into 1°11′, giving
    ''' 4°11′10″; 10°5′ − 0°10′ borrows a degree for 9°55′; 119″ halved keeps the fraction as 59.5″.
    ''' </summary>
    <Theory>
    <InlineData(0, "1", "30", "40", "2", "4°11′10″")>
    <InlineData(1, "10", "5", "0", "0,10,0", "9°55′0″")>
    <InlineData(2, "1", "30", "0", "2", "3°0′0″")>
    <InlineData(3, "1", "0", "0", "2", "0°30′0″")>
    <InlineData(3, "0", "0", "119", "2", "0°0′59.5″")>
    Public Sub AnglesAreAddedSubtractedMultipliedAndDivided(ByVal operation As Integer, ByVal degrees As String, ByVal minutes As String, ByVal seconds As String, ByVal other As String, ByVal result As String)
        Dim form = Shown(Of 多功能计算器.Form3)()
        Dim radios = {form.AddRadio, form.SubtractRadio, form.MultiplyRadio, form.DivideRadio}
        radios(operation).Checked = True
        form.FirstDegreesBox.Text = degrees
        form.FirstMinutesBox.Text = minutes
        form.FirstSecondsBox.Text = seconds
        If operation < 2 Then
            ' Add and subtract take a second angle: either three parts given as d,m,s, or the
            ' given degrees with 40′ and 30″.
            Dim second() As String = If(other.Contains(","), other.Split(","c), {other, "40", "30"})
            form.SecondDegreesBox.Text = second(0)
            form.SecondMinutesBox.Text = second(1)
            form.SecondSecondsBox.Text = second(2)
        Else
            form.FactorBox.Text = other
        End If
        ' The second angle's boxes are enabled only for adding and subtracting; multiplying and
        ' dividing read FactorBox instead.
        Assert.Equal(operation < 2, form.SecondDegreesBox.Enabled)
        form.Button1.PerformClick()
        Assert.Equal(result, form.ResultBox.Text)
        form.FirstDegreesBox.Text = "x"
        Assert.Contains(Answering(Sub() form.Button1.PerformClick()), Function(s) s.Contains("请确认您输入的是数字。"))
    End Sub

    <Theory>
    <InlineData("Length", "1", 0, 5, 1000)>
    <InlineData("Length", "3", 5, 2, 9)>
    <InlineData("Length", "2.5", 0, 5, 2500)>
    <InlineData("Area", "1", 1, 3, 10000)>
    <InlineData("Time", "2", 2, 3, 24)>
    <InlineData("Time", "1", 9, 10, 1000)>
    <InlineData("Capacity", "2", 3, 2, 2048)>
    Public Sub UnitIsConvertedAsTheTextOrEitherListChanges(ByVal kind As String, ByVal amount As String, ByVal source As Integer, ByVal target As Integer, ByVal expected As Double)
        Dim form = Shown(Of 多功能计算器.Form4)()
        ' Controls are fetched by name as non-public instance properties, as VB exposes WithEvents
        ' controls; kind picks the page, as in LengthInput or LengthFromCombo.
        Dim field = Function(name As String) GetType(多功能计算器.Form4).GetProperty(kind & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
        Dim input = CType(field("Input"), Control)
        Dim output = CType(field("Output"), Control)
        Dim fromList = CType(field("FromCombo"), ComboBox)
        Dim toList = CType(field("ToCombo"), ComboBox)
        input.Text = amount
        fromList.SelectedIndex = source
        toList.SelectedIndex = target
        Assert.Equal(expected, CDbl(output.Text), 6)
        input.Text = ""
        input.Text = amount
        Assert.Equal(expected, CDbl(output.Text), 6)
        ' Lists chosen again in the other order, with the source list cleared to -1 between, must
        ' give the same value once both are set.
        toList.SelectedIndex = source
        fromList.SelectedIndex = -1
        toList.SelectedIndex = target
        fromList.SelectedIndex = source
        Assert.Equal(expected, CDbl(output.Text), 6)
    End Sub

    ''' <summary>
    ''' Fills the loan page and presses Button1 with the reply 等额本金 (equal principal) for the type
    ''' question; seen receives the texts the click showed.
    ''' </summary>
    Private Function Loan(ByVal years As String, ByVal rate As String, ByVal amount As String, ByVal type As Integer, ByRef seen As List(Of String)) As 多功能计算器.LoanCalculatorForm
        Dim form = Shown(Of 多功能计算器.LoanCalculatorForm)()
        form.Button3.PerformClick()
        form.YearsTextBox.Text = years
        form.RateTextBox.Text = rate
        form.AmountTextBox.Text = amount
        form.LoanTypeComboBox.SelectedIndex = type
        seen = Answering(Sub() form.Button1.PerformClick(), "选择类型""等额本金""")
        Return form
    End Function

    <Fact>
    Public Sub LoanScheduleOfEqualInstalmentsOrEqualPrincipal()
        Dim seen As List(Of String) = Nothing
        ' Type 0, equal instalments: 6% a year is 0.5% a month, so the first interest is 12000 ×
        ' 0.005 = 60 and the instalment 12000 × 0.005 × 1.005¹² / (1.005¹² − 1) ≈ 1032.8, and the
        ' twelfth row's checked column is 0.
        Dim rows = Loan("1", "6", "12000", 0, seen).ListView1.Items
        Assert.Equal(12, rows.Count)
        Assert.Equal({"1", "60", "1032.8", "0"}, {rows(0).Text, rows(0).SubItems(3).Text, rows(0).SubItems(4).Text, rows(11).SubItems(8).Text})
        ' Type 1, equal principal: 1000 a month, first interest 60 for 1060 in all, last month's
        ' interest 1000 × 0.005 = 5.
        rows = Loan("1", "6", "12000", 1, seen).ListView1.Items
        Assert.Equal({"1000", "60", "1060", "5"}, {rows(0).SubItems(2).Text, rows(0).SubItems(3).Text, rows(0).SubItems(4).Text, rows(11).SubItems(3).Text})
    End Sub

    <Theory>
    <InlineData("0.5", "6", "1000", "还款年数少于一年。")>
    <InlineData("101", "6", "1000", "贷款时间大于100年.")>
    <InlineData("1", "-1", "1000", "年利率小于0.")>
    <InlineData("1", "6", "-5", "贷款金额小于0。")>
    <InlineData("1", "6", "abc", "请确认您输入的是数字。")>
    Public Sub LoanChecksRefuseTheInput(ByVal years As String, ByVal rate As String, ByVal amount As String, ByVal message As String)
        Dim seen As List(Of String) = Nothing
        Assert.Empty(Loan(years, rate, amount, 0, seen).ListView1.Items)
        Assert.Contains(seen, Function(s) s.Contains(message))
    End Sub

    <Fact>
    Public Sub LoanTypeNotChosenIsAsked()
        Dim seen As List(Of String) = Nothing
        Dim form = Loan("1", "6", "12000", -1, seen)
        ' The unchosen type is set from the reply: index 1, equal principal.
        Assert.Equal(1, form.LoanTypeComboBox.SelectedIndex)
        Assert.Contains(seen, Function(s) s.Contains("请选择贷款类型！"))
    End Sub

    <Fact>
    Public Sub DepositInterestChecksTheDatesAndOpensTheRatePage()
        Dim form = Shown(Of 多功能计算器.LoanCalculatorForm)()
        form.Button4.PerformClick()
        Assert.Equal(2, form.TabControl1.SelectedIndex)
        form.DepositTextBox.Text = "10000"
        form.DepositRateTextBox.Text = "3"
        form.DepositDatePicker.Value = #1/1/2020#
        form.WithdrawDatePicker.Value = #6/1/2022#
        form.Button2.PerformClick()
        ' 10609 is 10000 × 1.03², two whole years compounded; the five months after 1/1/2022 add
        ' nothing.
        Assert.Equal(10609, CDbl(form.TextBox4.Text), 6)
        ' A withdrawal date before the deposit date is refused, and so is an empty deposit amount.
        form.WithdrawDatePicker.Value = #12/31/2019#
        Assert.Contains(Answering(Sub() form.Button2.PerformClick()), Function(s) s.Contains("请确认取款时间不在存款时间前。"))
        form.WithdrawDatePicker.Value = #6/1/2022#
        form.DepositTextBox.Text = ""
        Assert.Contains(Answering(Sub() form.Button2.PerformClick()), Function(s) s.Contains("请确认您输入的是数字。"))
        form.CommandLink1.PerformClick()
        form.Button3.PerformClick()
        Assert.Equal(1, form.TabControl1.SelectedIndex)
    End Sub
End Class
