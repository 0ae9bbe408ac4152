' Builds a month-by-month loan repayment table and a compound deposit figure on a form whose top
' strip uses the Vista glass frame. Button1_Click checks the years, rate and amount fields, then
' stores them in the shared fields MonCount, LiLv, douMonery and PayDate. It clears the list and
' hands off to one of the two schedule routines according to the loan-type combo; each routine
' reads those fields and appends one row per month. When no type is picked, a task dialog only
' sets the combo, so a second click draws the table. Load and Paint share pMargins to keep the
' glass strip clear while painting the rest of the client area.
Imports VistaControls.TaskDialog

Public Class LoanCalculatorForm
    ''' <summary>
    ''' Next payment date; each schedule routine advances it by one month per row, so it holds the
    ''' last row's date after a run.
    ''' </summary>
    Private PayDate As Date
    Private MonCount As Integer
    ''' <summary>
    ''' Monthly interest rate as a fraction, e.g. an annual 6 becomes 0.005.
    ''' </summary>
    Private LiLv As Double
    Private douMonery As Double
    'DLL
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long
    Private pMargins As New Aero_Moudle.MARGINS
    Structure Margins
        Dim Left As Integer
        Dim Right As Integer
        Dim Top As Integer
        Dim Bottom As Integer
    End Structure

    Public Sub New()
        'DLL
        pMargins.m_Top = 68

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
   
    Private Sub LoanCalculatorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nine columns: index, date, principal, interest, payment, then running payment, principal
        ' and interest, then principal still owed.
        With ListView1
            .View = View.Details
            .Columns.Add("序列")
            .Columns.Add("日期")
            .Columns.Add("还款本金")
            .Columns.Add("还款利息")
            .Columns.Add("合计还款")
            .Columns.Add("累计还款")
            .Columns.Add("累计本金")
            .Columns.Add("累计利息")
            .Columns.Add("还剩本金")
            .Columns(0).Width = 40
            .Columns(1).Width = 76
            .Columns(2).Width = 77
            .Columns(3).Width = 77
            .Columns(4).Width = 77
            .Columns(5).Width = 77
            .Columns(6).Width = 77
            .Columns(7).Width = 77
            .Columns(8).Width = 77
            .GridLines = True
            .FullRowSelect = True
        End With
        Dim en As Boolean = False
        ' DwmIsCompositionEnabled exists only from Windows Vista (major version 6) on, so earlier
        ' systems skip the glass setup.
        If Environment.OSVersion.Version.Major >= 6 Then
            Aero_Moudle.DwmIsCompositionEnabled(en)
            If en Then
                VistaControls.Dwm.DwmManager.EnableGlassFrame(Me, New VistaControls.Dwm.Margins(0, 0, 120, 0))
                Aero_Moudle.DwmExtendFrameIntoClientArea(CInt(Me.Handle), pMargins)
                ' With BackColor equal to TransparencyKey, any area that Paint leaves unfilled
                ' (the top 68 pixels) is see-through onto the glass frame.
                TransparencyKey = Color.FromArgb(250, 250, 1)
                BackColor = TransparencyKey
            End If
        End If
    End Sub

    ''' <summary>
    ''' Equal-installment schedule. It reads MonCount, LiLv, douMonery and PayDate as set by
    ''' Button1_Click.
    ''' </summary>
    Private Sub 等额本息()
        ' QianYue is the principal still owed after each month. The Sum and HJLeiJi variables are
        ' running totals kept at full precision; rounding is applied only to the displayed cells,
        ' so a shown total can differ by a cent from the sum of its shown rows.
        Dim MonthLiLv, MonthBenJin, MonthMonery, HJLeiJi, QianYue, SumyueLiLv, SumYueBenJin As Double
        HJLeiJi = 0 : SumYueBenJin = 0 : SumyueLiLv = 0 : QianYue = 0
        Dim ii As Long
        With ListView1
            For ii = 1 To MonCount
                Dim MonthBill As New ListViewItem
                '计算金额
                MonthLiLv = Math.Abs(IPmt(LiLv, ii, MonCount, douMonery, , ))
                MonthBenJin = Math.Abs(PPmt(LiLv, ii, MonCount, douMonery, , ))
                MonthMonery = MonthBenJin + MonthLiLv
                '金额累加
                HJLeiJi += MonthMonery : SumYueBenJin += MonthBenJin : SumyueLiLv += MonthLiLv : QianYue = douMonery - SumYueBenJin
                '计算日期
                PayDate = DateAdd(DateInterval.Month, 1, PayDate)

                '开始添加
                MonthBill.Text = ii
                MonthBill.SubItems.Add(PayDate)
                MonthBill.SubItems.Add(Math.Round(MonthBenJin, 2))
                MonthBill.SubItems.Add(Math.Round(MonthLiLv, 2))
                MonthBill.SubItems.Add(Math.Round(MonthMonery, 2))
                MonthBill.SubItems.Add(Math.Round(HJLeiJi, 2))
                MonthBill.SubItems.Add(Math.Round(SumYueBenJin, 2))
                MonthBill.SubItems.Add(Math.Round(SumyueLiLv, 2))
                MonthBill.SubItems.Add(Math.Round(QianYue, 2))
                ListView1.Items.Add(MonthBill)
            Next
        End With
    End Sub
    Private Sub 等额本金()
        Dim MonthLiLv, MonthBenJin, MonthMonery, HJLeiJi, QianYue, SumyueLiLv, SumYueBenJin As Double
        HJLeiJi = 0 : SumYueBenJin = 0 : SumyueLiLv = 0 : QianYue = 0
        Dim ii As Long
        With ListView1
            For ii = 1 To MonCount
                Dim MonthBill As New ListViewItem
                '计算金额
                MonthLiLv = (douMonery - douMonery / MonCount * (ii - 1)) * LiLv
                ' Principal is a flat share of the amount, e.g. 120000 / 12 = 10000, so the
                ' payment shrinks month by month.
                MonthBenJin = douMonery / MonCount
                MonthMonery = MonthBenJin + MonthLiLv
                '金额累加
                HJLeiJi += MonthMonery : SumYueBenJin += MonthBenJin : SumyueLiLv += MonthLiLv : QianYue = douMonery - SumYueBenJin
                '计算日期
                PayDate = DateAdd(DateInterval.Month, 1, PayDate)

                '开始添加
                MonthBill.Text = ii
                MonthBill.SubItems.Add(PayDate)
                MonthBill.SubItems.Add(Math.Round(MonthBenJin, 2))
                MonthBill.SubItems.Add(Math.Round(MonthLiLv, 2))
                MonthBill.SubItems.Add(Math.Round(MonthMonery, 2))
                MonthBill.SubItems.Add(Math.Round(HJLeiJi, 2))
                MonthBill.SubItems.Add(Math.Round(SumYueBenJin, 2))
                MonthBill.SubItems.Add(Math.Round(SumyueLiLv, 2))
                MonthBill.SubItems.Add(Math.Round(QianYue, 2))
                .Items.Add(MonthBill)
            Next
        End With
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Int drops the fraction of the years entered, so 2.7 gives 24 months and 0.5 gives 0,
        ' which the check below refuses; Val reads non-numeric text as 0.
        MonCount = Int(Val(YearsTextBox.Text)) * 12
        LiLv = Val(RateTextBox.Text) / 100 / 12

        If MonCount < 12 Then
            TaskDialog.Show("你还不如去一次付清……", "错误提示", "还款年数少于一年。", TaskDialogButton.OK, TaskDialogIcon.Information)
            Exit Sub
        End If
        ' 1200 months is 100 years.
        If MonCount > 1200 Then
            TaskDialog.Show("房贷，要从娃娃抓起……", "错误提示", "贷款时间大于100年.", TaskDialogButton.OK, TaskDialogIcon.Information)
            Exit Sub
        End If
        If LiLv < 0 Then
            TaskDialog.Show("哪个银行也不会倒找钱的", "错误提示", "年利率小于0.", TaskDialogButton.OK, TaskDialogIcon.Information)
            Exit Sub
        End If

        Try
            PayDate = StartDatePicker.Value
            ' Payments fall on the 15th. Each loop adds a month before writing a row, so the first
            ' row is the month after the start. Both schedules move PayDate forward, so it must be
            ' reset here on every run.
            PayDate = DateSerial(Year(PayDate), Month(PayDate), 15)
        Catch ex As Exception
            ' After the message, execution goes on, and PayDate keeps whatever it held when the
            ' exception was thrown.
            MsgBox(ex.Message)
        End Try

        ' CDbl throws on non-numeric text, unlike Val above, so such text is refused first.
        If Not IsNumeric(AmountTextBox.Text) Then
            TaskDialog.Show("同志，我们这里不太欢迎其他字符……", "错误提示", "请确认您输入的是数字。", TaskDialogButton.OK, TaskDialogIcon.SecurityShield)
            Exit Sub
        End If
        douMonery = CDbl(AmountTextBox.Text)
        If douMonery < 0 Then
            TaskDialog.Show("免费送房，速来抢购……", "错误提示", "贷款金额小于0。", TaskDialogButton.OK, TaskDialogIcon.Information)
            Exit Sub
        End If

        ' Cleared before the type check, so a click with no type selected leaves the list empty.
        ListView1.Items.Clear()

        Dim myButton(1) As CustomButton
        myButton(0) = New CustomButton(101, "选择类型""等额本金""" & vbLf & "将按照等额本金方法计算")
        myButton(1) = New CustomButton(100, "选择类型""等额本息""" & vbLf & "将按照等额本息方法计算")
        Dim taskDialogOptions As TaskDialog = New TaskDialog("请选择贷款类型！", "错误提示", "选择""等额本息""或""等额本息""", TaskDialogButton.OK, TaskDialogIcon.ShieldBlue)
        taskDialogOptions.CustomButtons = myButton
        taskDialogOptions.UseCommandLinks = True

        ' Index 0 is equal installment and index 1 equal principal, matching the custom button IDs
        ' 100 and 101.
        Select Case LoanTypeComboBox.SelectedIndex
            Case -1
                Dim i As Results
                i = taskDialogOptions.Show()
                ' Button IDs 100 and 101 are the combo's item order plus 100, clear of the ids of
                ' OK (1) and the close box (2), which leave the type unset. This only sets the
                ' type; no schedule is drawn until the next click.
                If i.ButtonID >= 100 Then LoanTypeComboBox.SelectedIndex = i.ButtonID - 100
            Case 0
                等额本息()
            Case 1
                等额本金()
        End Select

    End Sub

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click, Label4.Click

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A negative day difference means the withdrawal date is before the deposit date.
        If DateDiff(DateInterval.Day, DepositDatePicker.Value, WithdrawDatePicker.Value) < 0 Then

            TaskDialog.Show("你取的是谁的钱啊？", "错误提示", "请确认取款时间不在存款时间前。", TaskDialogButton.OK, TaskDialogIcon.SecurityError)
            Exit Sub

        End If
        ' Or evaluates both checks; either one being non-numeric stops here, before CDbl could
        ' throw.
        If Not IsNumeric(DepositTextBox.Text) Or Not IsNumeric(DepositRateTextBox.Text) Then
            TaskDialog.Show("同志，我们这里不太欢迎其他字符……", "错误提示", "请确认您输入的是数字。", TaskDialogButton.OK, TaskDialogIcon.SecurityShield)
            Exit Sub
        End If
        Dim i
        ' The exponent is DateDiff in years, which counts the change in calendar year rather than
        ' elapsed full years. For example, 1000 at 3 over two such years gives 1000 * 1.03 ^ 2 =
        ' 1060.9.
        i = CDbl(DepositTextBox.Text) * (1 + CDbl(DepositRateTextBox.Text) / 100) ^ DateDiff(DateInterval.Year, DepositDatePicker.Value, WithdrawDatePicker.Value)

        ' The result is not rounded, so the box shows the full Double value.
        TextBox4.Text = i

    End Sub

    Private Sub CommandLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        ' Opens a fixed web page by passing its address to explorer.
        Shell("explorer http://bank.baidu.com/2009-01-01/116434033.html")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Tabs 1 and 2 are selected by index, so reordering the tabs changes what these buttons
        ' show.
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TabControl1.SelectedIndex = 2
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' 利用DLL以可实现主窗体的透明效果
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub LoanCalculatorForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' This checks only the OS version, not whether composition is on, so the fill happens even
        ' without glass.
        If Environment.OSVersion.Version.Major >= 6 Then
            Dim g As Graphics = e.Graphics
            Using borderBrush As New SolidBrush(SystemColors.Control)
                ' Fills the client area inside pMargins with the normal control colour, leaving
                ' only the margin strip showing the transparency-key background.
                g.FillRectangle(borderBrush, pMargins.m_Left, pMargins.m_Top, ClientRectangle.Width - pMargins.m_Left - pMargins.m_Right, ClientRectangle.Height - pMargins.m_Top - pMargins.m_Bottom)
            End Using
        End If
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
End Class
