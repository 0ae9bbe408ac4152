<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.CircleRadio = New System.Windows.Forms.RadioButton()
        Me.RectangleRadio = New System.Windows.Forms.RadioButton()
        Me.TriangleRadio = New System.Windows.Forms.RadioButton()
        Me.FirstBox = New VistaControls.TextBox()
        Me.SecondBox = New VistaControls.TextBox()
        Me.ThirdBox = New VistaControls.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ResultBox = New VistaControls.TextBox()
        Me.SuspendLayout()
        '
        'CircleRadio
        '
        Me.CircleRadio.AutoSize = True
        Me.CircleRadio.Checked = True
        Me.CircleRadio.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.CircleRadio.Location = New System.Drawing.Point(10, 12)
        Me.CircleRadio.Name = "CircleRadio"
        Me.CircleRadio.TabIndex = 0
        Me.CircleRadio.TabStop = True
        Me.CircleRadio.Text = "圆"
        '
        'RectangleRadio
        '
        Me.RectangleRadio.AutoSize = True
        Me.RectangleRadio.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.RectangleRadio.Location = New System.Drawing.Point(130, 12)
        Me.RectangleRadio.Name = "RectangleRadio"
        Me.RectangleRadio.TabIndex = 1
        Me.RectangleRadio.Text = "矩形"
        '
        'TriangleRadio
        '
        Me.TriangleRadio.AutoSize = True
        Me.TriangleRadio.Font = New System.Drawing.Font("微软雅黑", 13.0!)
        Me.TriangleRadio.Location = New System.Drawing.Point(260, 12)
        Me.TriangleRadio.Name = "TriangleRadio"
        Me.TriangleRadio.TabIndex = 2
        Me.TriangleRadio.Text = "三角形"
        '
        'FirstBox
        '
        Me.FirstBox.CueBannerText = "半径/长/边a"
        Me.FirstBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.FirstBox.Location = New System.Drawing.Point(10, 55)
        Me.FirstBox.Name = "FirstBox"
        Me.FirstBox.Size = New System.Drawing.Size(122, 43)
        Me.FirstBox.TabIndex = 3
        '
        'SecondBox
        '
        Me.SecondBox.CueBannerText = "宽/边b"
        Me.SecondBox.Enabled = False
        Me.SecondBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.SecondBox.Location = New System.Drawing.Point(138, 55)
        Me.SecondBox.Name = "SecondBox"
        Me.SecondBox.Size = New System.Drawing.Size(122, 43)
        Me.SecondBox.TabIndex = 4
        '
        'ThirdBox
        '
        Me.ThirdBox.CueBannerText = "边c"
        Me.ThirdBox.Enabled = False
        Me.ThirdBox.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.ThirdBox.Location = New System.Drawing.Point(266, 55)
        Me.ThirdBox.Name = "ThirdBox"
        Me.ThirdBox.Size = New System.Drawing.Size(122, 43)
        Me.ThirdBox.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button1.Image = Global.多功能计算器.My.Resources.Resources.verb_calculator
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(10, 106)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(378, 48)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "计算"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ResultBox
        '
        Me.ResultBox.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.ResultBox.Location = New System.Drawing.Point(10, 162)
        Me.ResultBox.Name = "ResultBox"
        Me.ResultBox.Size = New System.Drawing.Size(378, 32)
        Me.ResultBox.TabIndex = 7
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 206)
        Me.Controls.Add(Me.CircleRadio)
        Me.Controls.Add(Me.RectangleRadio)
        Me.Controls.Add(Me.TriangleRadio)
        Me.Controls.Add(Me.FirstBox)
        Me.Controls.Add(Me.SecondBox)
        Me.Controls.Add(Me.ThirdBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ResultBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form2"
        Me.Text = "图形计算 - 多功能计算器"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CircleRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RectangleRadio As System.Windows.Forms.RadioButton
    Friend WithEvents TriangleRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FirstBox As VistaControls.TextBox
    Friend WithEvents SecondBox As VistaControls.TextBox
    Friend WithEvents ThirdBox As VistaControls.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ResultBox As VistaControls.TextBox
End Class
