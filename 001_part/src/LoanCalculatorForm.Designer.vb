<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoanCalculatorForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoanCalculatorForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New VistaControls.ListView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LoanTypeComboBox = New System.Windows.Forms.ComboBox()
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New VistaControls.TextBox()
        Me.LabeledDivider2 = New VistaControls.LabeledDivider()
        Me.LabeledDivider1 = New VistaControls.LabeledDivider()
        Me.RateTextBox = New VistaControls.TextBox()
        Me.YearsTextBox = New VistaControls.TextBox()
        Me.AmountTextBox = New VistaControls.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.HorizontalPanel1 = New VistaControls.HorizontalPanel()
        Me.CommandLink1 = New VistaControls.CommandLink()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WithdrawDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.DepositDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.DepositRateTextBox = New VistaControls.TextBox()
        Me.DepositTextBox = New VistaControls.TextBox()
        Me.LabeledDivider4 = New VistaControls.LabeledDivider()
        Me.LabeledDivider3 = New VistaControls.LabeledDivider()
        Me.Button3 = New VistaControls.Button()
        Me.Button4 = New VistaControls.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.HorizontalPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 70)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(589, 339)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(581, 313)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "首页"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.LinkLabel1.Location = New System.Drawing.Point(445, 15)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(130, 17)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.calc-home.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("华文琥珀", 72.0!)
        Me.Label7.Location = New System.Drawing.Point(134, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(426, 99)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "利率计算"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Italic)
        Me.Label8.Location = New System.Drawing.Point(217, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "单击上方标签开始。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(6, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ellabex - 多功能计算器"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Money_Calculator
        Me.PictureBox1.Location = New System.Drawing.Point(20, 41)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 216)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.LoanTypeComboBox)
        Me.TabPage2.Controls.Add(Me.StartDatePicker)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.LabeledDivider2)
        Me.TabPage2.Controls.Add(Me.LabeledDivider1)
        Me.TabPage2.Controls.Add(Me.RateTextBox)
        Me.TabPage2.Controls.Add(Me.YearsTextBox)
        Me.TabPage2.Controls.Add(Me.AmountTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(581, 313)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "贷款计算"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(8, 112)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(568, 197)
        Me.ListView1.TabIndex = 7
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Button1.Image = My.Resources.Resources.verb_calculator
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(500, 78)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 40)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "计算"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LoanTypeComboBox
        '
        Me.LoanTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LoanTypeComboBox.FormattingEnabled = True
        Me.LoanTypeComboBox.Items.AddRange(New Object() {"等额本息", "等额本金"})
        Me.LoanTypeComboBox.Location = New System.Drawing.Point(345, 62)
        Me.LoanTypeComboBox.Name = "LoanTypeComboBox"
        Me.LoanTypeComboBox.Size = New System.Drawing.Size(147, 20)
        Me.LoanTypeComboBox.TabIndex = 5
        '
        'StartDatePicker
        '
        Me.StartDatePicker.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.StartDatePicker.Location = New System.Drawing.Point(91, 60)
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(186, 23)
        Me.StartDatePicker.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label2.Location = New System.Drawing.Point(283, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "贷款类型"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(6, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "贷款起始日期"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(568, 289)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(10, 21)
        Me.TextBox1.TabIndex = 0
        '
        'LabeledDivider2
        '
        Me.LabeledDivider2.BackColor = System.Drawing.Color.White
        Me.LabeledDivider2.DividerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LabeledDivider2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabeledDivider2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.LabeledDivider2.Location = New System.Drawing.Point(6, 89)
        Me.LabeledDivider2.Name = "LabeledDivider2"
        Me.LabeledDivider2.Size = New System.Drawing.Size(486, 19)
        Me.LabeledDivider2.TabIndex = 1
        Me.LabeledDivider2.Text = "2.开始计算   (计算结果仅供参考)"
        '
        'LabeledDivider1
        '
        Me.LabeledDivider1.BackColor = System.Drawing.Color.White
        Me.LabeledDivider1.DividerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LabeledDivider1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabeledDivider1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.LabeledDivider1.Location = New System.Drawing.Point(6, 7)
        Me.LabeledDivider1.Name = "LabeledDivider1"
        Me.LabeledDivider1.Size = New System.Drawing.Size(569, 19)
        Me.LabeledDivider1.TabIndex = 1
        Me.LabeledDivider1.Text = "1.输入数据"
        '
        'RateTextBox
        '
        Me.RateTextBox.CueBannerText = "贷款年利率(不输入百分号)"
        Me.RateTextBox.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RateTextBox.Location = New System.Drawing.Point(345, 32)
        Me.RateTextBox.Name = "RateTextBox"
        Me.RateTextBox.Size = New System.Drawing.Size(230, 23)
        Me.RateTextBox.TabIndex = 2
        '
        'YearsTextBox
        '
        Me.YearsTextBox.CueBannerText = "贷款时间(年)"
        Me.YearsTextBox.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.YearsTextBox.Location = New System.Drawing.Point(169, 32)
        Me.YearsTextBox.Name = "YearsTextBox"
        Me.YearsTextBox.Size = New System.Drawing.Size(170, 23)
        Me.YearsTextBox.TabIndex = 2
        '
        'AmountTextBox
        '
        Me.AmountTextBox.CueBannerText = "贷款总额(元)"
        Me.AmountTextBox.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.AmountTextBox.Location = New System.Drawing.Point(6, 32)
        Me.AmountTextBox.Name = "AmountTextBox"
        Me.AmountTextBox.Size = New System.Drawing.Size(157, 23)
        Me.AmountTextBox.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.HorizontalPanel1)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.WithdrawDatePicker)
        Me.TabPage3.Controls.Add(Me.DepositDatePicker)
        Me.TabPage3.Controls.Add(Me.DepositRateTextBox)
        Me.TabPage3.Controls.Add(Me.DepositTextBox)
        Me.TabPage3.Controls.Add(Me.LabeledDivider4)
        Me.TabPage3.Controls.Add(Me.LabeledDivider3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(581, 313)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "存款利息计算"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'HorizontalPanel1
        '
        Me.HorizontalPanel1.BackColor = System.Drawing.Color.Transparent
        Me.HorizontalPanel1.Controls.Add(Me.CommandLink1)
        Me.HorizontalPanel1.Controls.Add(Me.Label5)
        Me.HorizontalPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HorizontalPanel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalPanel1.Location = New System.Drawing.Point(3, 166)
        Me.HorizontalPanel1.Name = "HorizontalPanel1"
        Me.HorizontalPanel1.RenderOnGlass = True
        Me.HorizontalPanel1.Size = New System.Drawing.Size(575, 144)
        Me.HorizontalPanel1.TabIndex = 6
        '
        'CommandLink1
        '
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(261, 77)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Note = "（来自和讯、需连互联网）"
        Me.CommandLink1.Size = New System.Drawing.Size(310, 62)
        Me.CommandLink1.TabIndex = 1
        Me.CommandLink1.Text = "点击查看当前存款利率"
        Me.CommandLink1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(15, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(282, 105)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "帮助：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "输入本金和月利率，存款和取款日期。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "单击【计算】开始计算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不足一年按照没有计算" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "本工具计算结果仅供参考。"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("微软雅黑", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(92, 117)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(481, 43)
        Me.TextBox4.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Button2.Image = My.Resources.Resources.verb_calculator
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(9, 116)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 42)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "计算"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(280, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "取款日期"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(6, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "存款日期"
        '
        'WithdrawDatePicker
        '
        Me.WithdrawDatePicker.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.WithdrawDatePicker.Location = New System.Drawing.Point(342, 61)
        Me.WithdrawDatePicker.Name = "WithdrawDatePicker"
        Me.WithdrawDatePicker.Size = New System.Drawing.Size(232, 23)
        Me.WithdrawDatePicker.TabIndex = 2
        '
        'DepositDatePicker
        '
        Me.DepositDatePicker.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.DepositDatePicker.Location = New System.Drawing.Point(68, 61)
        Me.DepositDatePicker.Name = "DepositDatePicker"
        Me.DepositDatePicker.Size = New System.Drawing.Size(209, 23)
        Me.DepositDatePicker.TabIndex = 2
        '
        'DepositRateTextBox
        '
        Me.DepositRateTextBox.CueBannerText = "年利率（不输入百分号）"
        Me.DepositRateTextBox.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.DepositRateTextBox.Location = New System.Drawing.Point(283, 32)
        Me.DepositRateTextBox.Name = "DepositRateTextBox"
        Me.DepositRateTextBox.Size = New System.Drawing.Size(291, 23)
        Me.DepositRateTextBox.TabIndex = 1
        '
        'DepositTextBox
        '
        Me.DepositTextBox.CueBannerText = "存款本金（元）"
        Me.DepositTextBox.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.DepositTextBox.Location = New System.Drawing.Point(6, 32)
        Me.DepositTextBox.Name = "DepositTextBox"
        Me.DepositTextBox.Size = New System.Drawing.Size(271, 23)
        Me.DepositTextBox.TabIndex = 1
        '
        'LabeledDivider4
        '
        Me.LabeledDivider4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabeledDivider4.DividerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LabeledDivider4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabeledDivider4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.LabeledDivider4.Location = New System.Drawing.Point(6, 90)
        Me.LabeledDivider4.Name = "LabeledDivider4"
        Me.LabeledDivider4.Size = New System.Drawing.Size(568, 20)
        Me.LabeledDivider4.TabIndex = 0
        Me.LabeledDivider4.Text = "2.开始计算"
        '
        'LabeledDivider3
        '
        Me.LabeledDivider3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabeledDivider3.DividerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LabeledDivider3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabeledDivider3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.LabeledDivider3.Location = New System.Drawing.Point(6, 6)
        Me.LabeledDivider3.Name = "LabeledDivider3"
        Me.LabeledDivider3.Size = New System.Drawing.Size(568, 20)
        Me.LabeledDivider3.TabIndex = 0
        Me.LabeledDivider3.Text = "1.输入数据"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button3.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Button3.Image = My.Resources.Resources.cash_register
        Me.Button3.Location = New System.Drawing.Point(12, -1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(160, 61)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "   贷款计算"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button4.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Button4.Image = My.Resources.Resources.coins
        Me.Button4.Location = New System.Drawing.Point(178, -1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(187, 61)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "    存款利息计算"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'LoanCalculatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 409)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "LoanCalculatorForm"
        Me.Text = "利率计算 - 多功能计算器"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.HorizontalPanel1.ResumeLayout(False)
        Me.HorizontalPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As VistaControls.TextBox
    Friend WithEvents LabeledDivider1 As VistaControls.LabeledDivider
    Friend WithEvents RateTextBox As VistaControls.TextBox
    Friend WithEvents YearsTextBox As VistaControls.TextBox
    Friend WithEvents AmountTextBox As VistaControls.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LoanTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents StartDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LabeledDivider2 As VistaControls.LabeledDivider
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents LabeledDivider3 As VistaControls.LabeledDivider
    Friend WithEvents ListView1 As VistaControls.ListView
    Friend WithEvents DepositTextBox As VistaControls.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WithdrawDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DepositDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DepositRateTextBox As VistaControls.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabeledDivider4 As VistaControls.LabeledDivider
    Friend WithEvents HorizontalPanel1 As VistaControls.HorizontalPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents CommandLink1 As VistaControls.CommandLink
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As VistaControls.Button
    Friend WithEvents Button4 As VistaControls.Button
End Class
