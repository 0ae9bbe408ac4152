<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.HorizontalPanel1 = New VistaControls.HorizontalPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DiffUnitCombo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DifferenceBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EndDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.LabeledDivider1 = New VistaControls.LabeledDivider()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ResultDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.AddUnitCombo = New System.Windows.Forms.ComboBox()
        Me.AmountBox = New VistaControls.TextBox()
        Me.OperationCombo = New System.Windows.Forms.ComboBox()
        Me.BaseDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CountdownText = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CountdownTargetPicker = New System.Windows.Forms.DateTimePicker()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button8 = New VistaControls.Button()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.HorizontalPanel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(9, 108)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(277, 226)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(269, 200)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "首页"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Italic)
        Me.Label8.Location = New System.Drawing.Point(70, 174)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 17)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "请点击上方标签开始。"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(171, 15)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(95, 12)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://home.example"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("华文琥珀", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(249, 58)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "日期计算"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ellabex - 多功能计算器"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.HorizontalPanel1)
        Me.TabPage2.Controls.Add(Me.DiffUnitCombo)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.DifferenceBox)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.EndDatePicker)
        Me.TabPage2.Controls.Add(Me.StartDatePicker)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(269, 200)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "日期间隔"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'HorizontalPanel1
        '
        Me.HorizontalPanel1.BackColor = System.Drawing.Color.Transparent
        Me.HorizontalPanel1.Controls.Add(Me.Label6)
        Me.HorizontalPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HorizontalPanel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HorizontalPanel1.Location = New System.Drawing.Point(3, 139)
        Me.HorizontalPanel1.Name = "HorizontalPanel1"
        Me.HorizontalPanel1.Size = New System.Drawing.Size(263, 58)
        Me.HorizontalPanel1.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(245, 48)
        Me.Label6.Text = "日期间隔 - 帮助：　　　　　　　　 　　↑" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "计算""日期一""与""日期二""间隔的天数。    │" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "--------------------------------------│" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "下拉列表代表的是计算结果的单位。───┘"
        Me.Label6.TabIndex = 8
        '
        'DiffUnitCombo
        '
        Me.DiffUnitCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DiffUnitCombo.FormattingEnabled = True
        Me.DiffUnitCombo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DiffUnitCombo.Items.AddRange(New Object() {"季", "年", "日", "月", "周"})
        Me.DiffUnitCombo.Location = New System.Drawing.Point(213, 67)
        Me.DiffUnitCombo.Name = "DiffUnitCombo"
        Me.DiffUnitCombo.Size = New System.Drawing.Size(50, 20)
        Me.DiffUnitCombo.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "差"
        '
        'DifferenceBox
        '
        Me.DifferenceBox.Enabled = False
        Me.DifferenceBox.Location = New System.Drawing.Point(29, 66)
        Me.DifferenceBox.Name = "DifferenceBox"
        Me.DifferenceBox.Size = New System.Drawing.Size(178, 21)
        Me.DifferenceBox.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGreen
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button1.Image = My.Resources.Resources.verb_calculator
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(8, 93)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(257, 40)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "开始计算"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 36)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "从" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "到"
        '
        'EndDatePicker
        '
        Me.EndDatePicker.Location = New System.Drawing.Point(29, 39)
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(230, 21)
        Me.EndDatePicker.TabIndex = 1
        '
        'StartDatePicker
        '
        Me.StartDatePicker.Location = New System.Drawing.Point(29, 12)
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(230, 21)
        Me.StartDatePicker.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LabeledDivider1)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.ResultDatePicker)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.AddUnitCombo)
        Me.TabPage3.Controls.Add(Me.AmountBox)
        Me.TabPage3.Controls.Add(Me.OperationCombo)
        Me.TabPage3.Controls.Add(Me.BaseDatePicker)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(269, 200)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "日期加减"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LabeledDivider1
        '
        Me.LabeledDivider1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabeledDivider1.DividerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.LabeledDivider1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabeledDivider1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.LabeledDivider1.Location = New System.Drawing.Point(3, 135)
        Me.LabeledDivider1.Name = "LabeledDivider1"
        Me.LabeledDivider1.Size = New System.Drawing.Size(262, 17)
        Me.LabeledDivider1.TabIndex = 7
        Me.LabeledDivider1.Text = "日期加减 帮助"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(257, 36)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "↑计算""日期甲""加/减N个时间单位后的日期。↑" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "│－－－－－－－－－－－－－－－－－－－│" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "└切换加减。                  转换单位。┘"
        '
        'ResultDatePicker
        '
        Me.ResultDatePicker.Enabled = False
        Me.ResultDatePicker.Location = New System.Drawing.Point(3, 108)
        Me.ResultDatePicker.Name = "ResultDatePicker"
        Me.ResultDatePicker.Size = New System.Drawing.Size(263, 21)
        Me.ResultDatePicker.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button2.Image = My.Resources.Resources.verb_calculator
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(3, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(263, 46)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "开始计算"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'AddUnitCombo
        '
        Me.AddUnitCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AddUnitCombo.FormattingEnabled = True
        Me.AddUnitCombo.Items.AddRange(New Object() {"年", "季", "月", "日", "周"})
        Me.AddUnitCombo.Location = New System.Drawing.Point(221, 30)
        Me.AddUnitCombo.Name = "AddUnitCombo"
        Me.AddUnitCombo.Size = New System.Drawing.Size(45, 20)
        Me.AddUnitCombo.TabIndex = 3
        '
        'AmountBox
        '
        Me.AmountBox.CueBannerText = "输入数据"
        Me.AmountBox.Location = New System.Drawing.Point(61, 30)
        Me.AmountBox.Name = "AmountBox"
        Me.AmountBox.Size = New System.Drawing.Size(154, 21)
        Me.AmountBox.TabIndex = 2
        '
        'OperationCombo
        '
        Me.OperationCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OperationCombo.FormattingEnabled = True
        Me.OperationCombo.Items.AddRange(New Object() {"加", "减"})
        Me.OperationCombo.Location = New System.Drawing.Point(3, 30)
        Me.OperationCombo.Name = "OperationCombo"
        Me.OperationCombo.Size = New System.Drawing.Size(52, 20)
        Me.OperationCombo.TabIndex = 1
        '
        'BaseDatePicker
        '
        Me.BaseDatePicker.Location = New System.Drawing.Point(3, 3)
        Me.BaseDatePicker.Name = "BaseDatePicker"
        Me.BaseDatePicker.Size = New System.Drawing.Size(263, 21)
        Me.BaseDatePicker.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Controls.Add(Me.CountdownText)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.CountdownTargetPicker)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(269, 200)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "倒计时"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(3, 172)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(263, 25)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "开始计时"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CountdownText
        '
        Me.CountdownText.Font = New System.Drawing.Font("微软雅黑", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CountdownText.Location = New System.Drawing.Point(-3, 27)
        Me.CountdownText.Name = "CountdownText"
        Me.CountdownText.Size = New System.Drawing.Size(269, 142)
        Me.CountdownText.TabIndex = 2
        Me.CountdownText.Text = "调好日期后" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点击" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """开始计时""开始"
        Me.CountdownText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "距现在还有"
        '
        'CountdownTargetPicker
        '
        Me.CountdownTargetPicker.Location = New System.Drawing.Point(5, 3)
        Me.CountdownTargetPicker.Name = "CountdownTargetPicker"
        Me.CountdownTargetPicker.Size = New System.Drawing.Size(249, 21)
        Me.CountdownTargetPicker.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button8)
        Me.TabPage5.Controls.Add(Me.MonthCalendar1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(269, 200)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "日历"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button8.Location = New System.Drawing.Point(232, 156)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(34, 35)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "农历"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(9, 11)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Button4.Image = My.Resources.Resources.adddate
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(79, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 90)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "日期加减"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Button5.Image = My.Resources.Resources.speratedate
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.Location = New System.Drawing.Point(9, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 90)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "日期间隔"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Button6.Image = My.Resources.Resources.countdown
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.Location = New System.Drawing.Point(149, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 90)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "倒计时"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Button7.Image = My.Resources.Resources.calendar
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button7.Location = New System.Drawing.Point(218, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(64, 90)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "日历"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 346)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "日期计算 - 多功能计算器"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.HorizontalPanel1.ResumeLayout(False)
        Me.HorizontalPanel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents EndDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents StartDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DifferenceBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AddUnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents AmountBox As VistaControls.TextBox
    Friend WithEvents OperationCombo As System.Windows.Forms.ComboBox
    Friend WithEvents BaseDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ResultDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DiffUnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CountdownText As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CountdownTargetPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents HorizontalPanel1 As VistaControls.HorizontalPanel
    Friend WithEvents LabeledDivider1 As VistaControls.LabeledDivider
    Friend WithEvents Button8 As VistaControls.Button

End Class
