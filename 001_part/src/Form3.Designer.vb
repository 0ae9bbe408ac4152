<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.ResultBox = New VistaControls.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SubtractRadio = New System.Windows.Forms.RadioButton()
        Me.AddRadio = New System.Windows.Forms.RadioButton()
        Me.SecondMinutesBox = New VistaControls.TextBox()
        Me.SecondSecondsBox = New VistaControls.TextBox()
        Me.FirstMinutesBox = New VistaControls.TextBox()
        Me.FirstSecondsBox = New VistaControls.TextBox()
        Me.SecondDegreesBox = New VistaControls.TextBox()
        Me.FirstDegreesBox = New VistaControls.TextBox()
        Me.FactorBox = New VistaControls.TextBox()
        Me.DivideRadio = New System.Windows.Forms.RadioButton()
        Me.MultiplyRadio = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New VistaControls.ThemeText.ThemedLabel()
        Me.Label2 = New VistaControls.ThemeText.ThemedLabel()
        Me.Label1 = New VistaControls.ThemeText.ThemedLabel()
        Me.ThemedLabel1 = New System.Windows.Forms.Label()
        Me.ThemedLabel2 = New System.Windows.Forms.Label()
        Me.ThemedLabel3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ResultBox
        '
        Me.ResultBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.ResultBox.Location = New System.Drawing.Point(10, 323)
        Me.ResultBox.Name = "ResultBox"
        Me.ResultBox.Size = New System.Drawing.Size(378, 43)
        Me.ResultBox.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button1.Image = Global.多功能计算器.My.Resources.Resources.verb_calculator
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(10, 269)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(378, 48)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "计算"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SubtractRadio
        '
        Me.SubtractRadio.AutoSize = True
        Me.SubtractRadio.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.SubtractRadio.Location = New System.Drawing.Point(353, 158)
        Me.SubtractRadio.Name = "SubtractRadio"
        Me.SubtractRadio.Size = New System.Drawing.Size(46, 28)
        Me.SubtractRadio.TabIndex = 7
        Me.SubtractRadio.TabStop = True
        Me.SubtractRadio.Text = "减"
        Me.SubtractRadio.UseVisualStyleBackColor = True
        '
        'AddRadio
        '
        Me.AddRadio.AutoSize = True
        Me.AddRadio.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.AddRadio.Location = New System.Drawing.Point(353, 120)
        Me.AddRadio.Name = "AddRadio"
        Me.AddRadio.Size = New System.Drawing.Size(46, 28)
        Me.AddRadio.TabIndex = 6
        Me.AddRadio.TabStop = True
        Me.AddRadio.Text = "加"
        Me.AddRadio.UseVisualStyleBackColor = True
        '
        'SecondMinutesBox
        '
        Me.SecondMinutesBox.CueBannerText = "分"
        Me.SecondMinutesBox.Enabled = False
        Me.SecondMinutesBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.SecondMinutesBox.Location = New System.Drawing.Point(255, 171)
        Me.SecondMinutesBox.Name = "SecondMinutesBox"
        Me.SecondMinutesBox.Size = New System.Drawing.Size(42, 43)
        Me.SecondMinutesBox.TabIndex = 5
        '
        'SecondSecondsBox
        '
        Me.SecondSecondsBox.CueBannerText = "秒"
        Me.SecondSecondsBox.Enabled = False
        Me.SecondSecondsBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.SecondSecondsBox.Location = New System.Drawing.Point(303, 171)
        Me.SecondSecondsBox.Name = "SecondSecondsBox"
        Me.SecondSecondsBox.Size = New System.Drawing.Size(42, 43)
        Me.SecondSecondsBox.TabIndex = 4
        '
        'FirstMinutesBox
        '
        Me.FirstMinutesBox.CueBannerText = "分"
        Me.FirstMinutesBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.FirstMinutesBox.Location = New System.Drawing.Point(255, 120)
        Me.FirstMinutesBox.Name = "FirstMinutesBox"
        Me.FirstMinutesBox.Size = New System.Drawing.Size(42, 43)
        Me.FirstMinutesBox.TabIndex = 3
        '
        'FirstSecondsBox
        '
        Me.FirstSecondsBox.CueBannerText = "秒"
        Me.FirstSecondsBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.FirstSecondsBox.Location = New System.Drawing.Point(303, 120)
        Me.FirstSecondsBox.Name = "FirstSecondsBox"
        Me.FirstSecondsBox.Size = New System.Drawing.Size(42, 43)
        Me.FirstSecondsBox.TabIndex = 2
        '
        'SecondDegreesBox
        '
        Me.SecondDegreesBox.CueBannerText = "度"
        Me.SecondDegreesBox.Enabled = False
        Me.SecondDegreesBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.SecondDegreesBox.Location = New System.Drawing.Point(10, 171)
        Me.SecondDegreesBox.Name = "SecondDegreesBox"
        Me.SecondDegreesBox.Size = New System.Drawing.Size(239, 43)
        Me.SecondDegreesBox.TabIndex = 1
        '
        'FirstDegreesBox
        '
        Me.FirstDegreesBox.CueBannerText = "度"
        Me.FirstDegreesBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.FirstDegreesBox.Location = New System.Drawing.Point(10, 120)
        Me.FirstDegreesBox.Name = "FirstDegreesBox"
        Me.FirstDegreesBox.Size = New System.Drawing.Size(239, 43)
        Me.FirstDegreesBox.TabIndex = 0
        '
        'FactorBox
        '
        Me.FactorBox.CueBannerText = "因数/除数"
        Me.FactorBox.Enabled = False
        Me.FactorBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.FactorBox.Location = New System.Drawing.Point(8, 219)
        Me.FactorBox.Name = "FactorBox"
        Me.FactorBox.Size = New System.Drawing.Size(339, 43)
        Me.FactorBox.TabIndex = 12
        '
        'DivideRadio
        '
        Me.DivideRadio.AutoSize = True
        Me.DivideRadio.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.DivideRadio.Location = New System.Drawing.Point(353, 234)
        Me.DivideRadio.Name = "DivideRadio"
        Me.DivideRadio.Size = New System.Drawing.Size(46, 28)
        Me.DivideRadio.TabIndex = 18
        Me.DivideRadio.TabStop = True
        Me.DivideRadio.Text = "除"
        Me.DivideRadio.UseVisualStyleBackColor = True
        '
        'MultiplyRadio
        '
        Me.MultiplyRadio.AutoSize = True
        Me.MultiplyRadio.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.MultiplyRadio.Location = New System.Drawing.Point(353, 196)
        Me.MultiplyRadio.Name = "MultiplyRadio"
        Me.MultiplyRadio.Size = New System.Drawing.Size(46, 28)
        Me.MultiplyRadio.TabIndex = 17
        Me.MultiplyRadio.TabStop = True
        Me.MultiplyRadio.Text = "乘"
        Me.MultiplyRadio.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.LinkLabel1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(287, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(103, 17)
        Me.LinkLabel1.TabIndex = 8
        Me.LinkLabel1.Text = "http://calc.example"
        Me.LinkLabel1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("华文琥珀", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(82, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(249, 58)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "角度计算"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "青山工作室 - 多功能计算器"
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.ThemedLabel1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ThemedLabel1.Location = New System.Drawing.Point(287, 9)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(103, 17)
        Me.ThemedLabel1.TabIndex = 21
        Me.ThemedLabel1.Text = "http://calc.example"
        Me.ThemedLabel1.Visible = False
        '
        'ThemedLabel2
        '
        Me.ThemedLabel2.Font = New System.Drawing.Font("华文琥珀", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ThemedLabel2.Location = New System.Drawing.Point(82, 32)
        Me.ThemedLabel2.Name = "ThemedLabel2"
        Me.ThemedLabel2.Size = New System.Drawing.Size(249, 58)
        Me.ThemedLabel2.TabIndex = 20
        Me.ThemedLabel2.Text = "角度计算"
        Me.ThemedLabel2.Visible = False
        '
        'ThemedLabel3
        '
        Me.ThemedLabel3.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.ThemedLabel3.Location = New System.Drawing.Point(10, 9)
        Me.ThemedLabel3.Name = "ThemedLabel3"
        Me.ThemedLabel3.Size = New System.Drawing.Size(143, 17)
        Me.ThemedLabel3.TabIndex = 19
        Me.ThemedLabel3.Text = "青山工作室 - 多功能计算器"
        Me.ThemedLabel3.Visible = False
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 376)
        Me.Controls.Add(Me.ThemedLabel1)
        Me.Controls.Add(Me.ThemedLabel2)
        Me.Controls.Add(Me.ThemedLabel3)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.ResultBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FactorBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DivideRadio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SubtractRadio)
        Me.Controls.Add(Me.MultiplyRadio)
        Me.Controls.Add(Me.AddRadio)
        Me.Controls.Add(Me.SecondMinutesBox)
        Me.Controls.Add(Me.SecondSecondsBox)
        Me.Controls.Add(Me.FirstDegreesBox)
        Me.Controls.Add(Me.FirstMinutesBox)
        Me.Controls.Add(Me.SecondDegreesBox)
        Me.Controls.Add(Me.FirstSecondsBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form3"
        Me.Text = "角度计算 - 多功能计算器"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SubtractRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AddRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondMinutesBox As VistaControls.TextBox
    Friend WithEvents SecondSecondsBox As VistaControls.TextBox
    Friend WithEvents FirstMinutesBox As VistaControls.TextBox
    Friend WithEvents FirstSecondsBox As VistaControls.TextBox
    Friend WithEvents SecondDegreesBox As VistaControls.TextBox
    Friend WithEvents FirstDegreesBox As VistaControls.TextBox
    Friend WithEvents LinkLabel1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Label2 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents Label1 As VistaControls.ThemeText.ThemedLabel
    Friend WithEvents ResultBox As VistaControls.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DivideRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MultiplyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FactorBox As VistaControls.TextBox
    Friend WithEvents ThemedLabel1 As System.Windows.Forms.Label
    Friend WithEvents ThemedLabel2 As System.Windows.Forms.Label
    Friend WithEvents ThemedLabel3 As System.Windows.Forms.Label
End Class
