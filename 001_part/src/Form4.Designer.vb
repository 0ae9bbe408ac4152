<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.LinkLabel1 = New VistaControls.ThemeText.ThemedLabel()
        Me.Label2 = New VistaControls.ThemeText.ThemedLabel()
        Me.Label1 = New VistaControls.ThemeText.ThemedLabel()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.CapacityToCombo = New System.Windows.Forms.ComboBox()
        Me.CapacityInput = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CapacityFromCombo = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CapacityOutput = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TimeToCombo = New System.Windows.Forms.ComboBox()
        Me.TimeInput = New System.Windows.Forms.TextBox()
        Me.TimeFromCombo = New System.Windows.Forms.ComboBox()
        Me.TimeOutput = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.AreaToCombo = New System.Windows.Forms.ComboBox()
        Me.AreaInput = New System.Windows.Forms.TextBox()
        Me.AreaOutput = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.AreaFromCombo = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LengthToCombo = New System.Windows.Forms.ComboBox()
        Me.LengthOutput = New System.Windows.Forms.TextBox()
        Me.LengthInput = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LengthFromCombo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ThemedLabel1 = New System.Windows.Forms.Label()
        Me.ThemedLabel2 = New System.Windows.Forms.Label()
        Me.ThemedLabel3 = New System.Windows.Forms.Label()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.LinkLabel1.Location = New System.Drawing.Point(358, 45)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(96, 23)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.Text = "http://velbenex.com"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("华文琥珀", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(249, 58)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "单位转换"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(313, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 19)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "ellabex - 多功能计算器"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.CapacityToCombo)
        Me.TabPage7.Controls.Add(Me.CapacityInput)
        Me.TabPage7.Controls.Add(Me.Label10)
        Me.TabPage7.Controls.Add(Me.CapacityFromCombo)
        Me.TabPage7.Controls.Add(Me.Label9)
        Me.TabPage7.Controls.Add(Me.CapacityOutput)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(448, 55)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "计算机容量"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'CapacityToCombo
        '
        Me.CapacityToCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CapacityToCombo.FormattingEnabled = True
        Me.CapacityToCombo.Items.AddRange(New Object() {"B", "KB", "MB", "GB", "TB"})
        Me.CapacityToCombo.Location = New System.Drawing.Point(327, 30)
        Me.CapacityToCombo.Name = "CapacityToCombo"
        Me.CapacityToCombo.Size = New System.Drawing.Size(112, 20)
        Me.CapacityToCombo.TabIndex = 30
        '
        'CapacityInput
        '
        Me.CapacityInput.Location = New System.Drawing.Point(29, 3)
        Me.CapacityInput.Name = "CapacityInput"
        Me.CapacityInput.Size = New System.Drawing.Size(292, 21)
        Me.CapacityInput.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "从"
        '
        'CapacityFromCombo
        '
        Me.CapacityFromCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CapacityFromCombo.FormattingEnabled = True
        Me.CapacityFromCombo.Items.AddRange(New Object() {"B", "KB", "MB", "GB", "TB"})
        Me.CapacityFromCombo.Location = New System.Drawing.Point(327, 4)
        Me.CapacityFromCombo.Name = "CapacityFromCombo"
        Me.CapacityFromCombo.Size = New System.Drawing.Size(112, 20)
        Me.CapacityFromCombo.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "到"
        '
        'CapacityOutput
        '
        Me.CapacityOutput.Enabled = False
        Me.CapacityOutput.Location = New System.Drawing.Point(29, 29)
        Me.CapacityOutput.Name = "CapacityOutput"
        Me.CapacityOutput.Size = New System.Drawing.Size(292, 21)
        Me.CapacityOutput.TabIndex = 29
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TimeToCombo)
        Me.TabPage6.Controls.Add(Me.TimeInput)
        Me.TabPage6.Controls.Add(Me.TimeFromCombo)
        Me.TabPage6.Controls.Add(Me.TimeOutput)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(448, 55)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "时间"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TimeToCombo
        '
        Me.TimeToCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeToCombo.FormattingEnabled = True
        Me.TimeToCombo.Items.AddRange(New Object() {"世纪", "年代", "年", "月", "日", "周", "季度", "时", "分", "秒", "毫秒"})
        Me.TimeToCombo.Location = New System.Drawing.Point(330, 30)
        Me.TimeToCombo.Name = "TimeToCombo"
        Me.TimeToCombo.Size = New System.Drawing.Size(112, 20)
        Me.TimeToCombo.TabIndex = 24
        '
        'TimeInput
        '
        Me.TimeInput.Location = New System.Drawing.Point(32, 3)
        Me.TimeInput.Name = "TimeInput"
        Me.TimeInput.Size = New System.Drawing.Size(292, 21)
        Me.TimeInput.TabIndex = 19
        '
        'TimeFromCombo
        '
        Me.TimeFromCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeFromCombo.FormattingEnabled = True
        Me.TimeFromCombo.Items.AddRange(New Object() {"世纪", "年代", "年", "月", "日", "周", "季度", "时", "分", "秒", "毫秒"})
        Me.TimeFromCombo.Location = New System.Drawing.Point(330, 4)
        Me.TimeFromCombo.Name = "TimeFromCombo"
        Me.TimeFromCombo.Size = New System.Drawing.Size(112, 20)
        Me.TimeFromCombo.TabIndex = 21
        '
        'TimeOutput
        '
        Me.TimeOutput.Enabled = False
        Me.TimeOutput.Location = New System.Drawing.Point(32, 29)
        Me.TimeOutput.Name = "TimeOutput"
        Me.TimeOutput.Size = New System.Drawing.Size(292, 21)
        Me.TimeOutput.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "到"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "从"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.AreaToCombo)
        Me.TabPage2.Controls.Add(Me.AreaInput)
        Me.TabPage2.Controls.Add(Me.AreaOutput)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.AreaFromCombo)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(448, 55)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "面积"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'AreaToCombo
        '
        Me.AreaToCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AreaToCombo.FormattingEnabled = True
        Me.AreaToCombo.Items.AddRange(New Object() {"平方公里(km^2)", "公顷(ha)", "市亩", "平方米(m^2)", "平方分米(dm^2)", "平方厘米(cm^2)", "平方毫米(mm^2)", "平方英里(sq mi)", "英亩", "平方竿(sq rd)", "平方码(sq yd)", "平方英尺(sq ft)", "平方英寸(sq in)"})
        Me.AreaToCombo.Location = New System.Drawing.Point(330, 33)
        Me.AreaToCombo.Name = "AreaToCombo"
        Me.AreaToCombo.Size = New System.Drawing.Size(112, 20)
        Me.AreaToCombo.TabIndex = 18
        '
        'AreaInput
        '
        Me.AreaInput.Location = New System.Drawing.Point(32, 6)
        Me.AreaInput.Name = "AreaInput"
        Me.AreaInput.Size = New System.Drawing.Size(292, 21)
        Me.AreaInput.TabIndex = 13
        '
        'AreaOutput
        '
        Me.AreaOutput.Enabled = False
        Me.AreaOutput.Location = New System.Drawing.Point(32, 32)
        Me.AreaOutput.Name = "AreaOutput"
        Me.AreaOutput.Size = New System.Drawing.Size(292, 21)
        Me.AreaOutput.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "从"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "到"
        '
        'AreaFromCombo
        '
        Me.AreaFromCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AreaFromCombo.FormattingEnabled = True
        Me.AreaFromCombo.Items.AddRange(New Object() {"平方公里(km^2)", "公顷(ha)", "市亩", "平方米(m^2)", "平方分米(dm^2)", "平方厘米(cm^2)", "平方毫米(mm^2)", "平方英里(sq mi)", "英亩", "平方竿(sq rd)", "平方码(sq yd)", "平方英尺(sq ft)", "平方英寸(sq in)"})
        Me.AreaFromCombo.Location = New System.Drawing.Point(330, 7)
        Me.AreaFromCombo.Name = "AreaFromCombo"
        Me.AreaFromCombo.Size = New System.Drawing.Size(112, 20)
        Me.AreaFromCombo.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LengthToCombo)
        Me.TabPage1.Controls.Add(Me.LengthOutput)
        Me.TabPage1.Controls.Add(Me.LengthInput)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.LengthFromCombo)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(448, 55)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "长度"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LengthToCombo
        '
        Me.LengthToCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LengthToCombo.FormattingEnabled = True
        Me.LengthToCombo.Items.AddRange(New Object() {"公里(km)", "毫米(mm)", "尺", "海里(nmi)", "码(yd)", "米(m)", "微米(um)", "寸", "英寻", "分米(dm)", "里", "分", "英里", "英寸(in)", "厘米(cm)", "丈", "厘", "弗隆(fur)", "英尺(ft)"})
        Me.LengthToCombo.Location = New System.Drawing.Point(330, 31)
        Me.LengthToCombo.Name = "LengthToCombo"
        Me.LengthToCombo.Size = New System.Drawing.Size(112, 20)
        Me.LengthToCombo.TabIndex = 8
        '
        'LengthOutput
        '
        Me.LengthOutput.Enabled = False
        Me.LengthOutput.Location = New System.Drawing.Point(27, 30)
        Me.LengthOutput.Name = "LengthOutput"
        Me.LengthOutput.Size = New System.Drawing.Size(297, 21)
        Me.LengthOutput.TabIndex = 7
        '
        'LengthInput
        '
        Me.LengthInput.Location = New System.Drawing.Point(27, 3)
        Me.LengthInput.Name = "LengthInput"
        Me.LengthInput.Size = New System.Drawing.Size(297, 21)
        Me.LengthInput.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "到"
        '
        'LengthFromCombo
        '
        Me.LengthFromCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LengthFromCombo.FormattingEnabled = True
        Me.LengthFromCombo.Items.AddRange(New Object() {"公里(km)", "毫米(mm)", "尺", "海里(nmi)", "码(yd)", "米(m)", "微米(um)", "寸", "英寻", "分米(dm)", "里", "分", "英里", "英寸(in)", "厘米(cm)", "丈", "厘", "弗隆(fur)", "英尺(ft)"})
        Me.LengthFromCombo.Location = New System.Drawing.Point(330, 3)
        Me.LengthFromCombo.Name = "LengthFromCombo"
        Me.LengthFromCombo.Size = New System.Drawing.Size(112, 20)
        Me.LengthFromCombo.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "从"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(0, 84)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(456, 81)
        Me.TabControl1.TabIndex = 12
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.ThemedLabel1.Location = New System.Drawing.Point(348, 45)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(106, 23)
        Me.ThemedLabel1.TabIndex = 15
        Me.ThemedLabel1.Text = "http://velbenex.com"
        Me.ThemedLabel1.Visible = False
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Font = New System.Drawing.Font("华文琥珀", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel2.Location = New System.Drawing.Point(7, 0)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(249, 58)
        Me.ThemedLabel2.TabIndex = 14
        Me.ThemedLabel2.Text = "单位转换"
        Me.ThemedLabel2.Visible = False
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.ThemedLabel3.Location = New System.Drawing.Point(313, 2)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(143, 19)
        Me.ThemedLabel3.TabIndex = 13
        Me.ThemedLabel3.Text = "ellabex - 多功能计算器"
        Me.ThemedLabel3.Visible = False
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 163)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.Text = "单位转换 - 多功能计算器"
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LinkLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Label2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Label1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents AreaToCombo As System.Windows.Forms.ComboBox
    Friend WithEvents AreaInput As System.Windows.Forms.TextBox
    Friend WithEvents AreaOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AreaFromCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LengthToCombo As System.Windows.Forms.ComboBox
    Friend WithEvents LengthOutput As System.Windows.Forms.TextBox
    Friend WithEvents LengthInput As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LengthFromCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TimeToCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TimeInput As System.Windows.Forms.TextBox
    Friend WithEvents TimeOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TimeFromCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CapacityToCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CapacityInput As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CapacityFromCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CapacityOutput As System.Windows.Forms.TextBox
    Friend WithEvents ThemedLabel1 As System.Windows.Forms.Label
    Friend WithEvents ThemedLabel2 As System.Windows.Forms.Label
    Friend WithEvents ThemedLabel3 As System.Windows.Forms.Label
End Class
