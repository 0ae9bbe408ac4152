Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports Microsoft.WindowsAPICodePack
Imports System.Math
Imports System.Security
Imports System.Security.Cryptography
Imports Microsoft.WindowsAPICodePack.Taskbar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.orz = New System.Windows.Forms.GroupBox()
        Me.mccd = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.asd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cacbox = New VistaControls.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cacstright = New VistaControls.Button()
        Me.ToolStripButton7 = New VistaControls.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.orz.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "点击""注册""按钮，然后把机器码和汇款信息发送到 register@calc.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "详细汇款信息请咨询QQ：10000000."
        Me.NotifyIcon1.BalloonTipTitle = "请注册本软件。"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "多功能计算器 2.5"
        Me.NotifyIcon1.Visible = True
        '
        'orz
        '
        Me.orz.BackColor = System.Drawing.Color.Transparent
        Me.orz.Controls.Add(Me.mccd)
        Me.orz.Controls.Add(Me.LinkLabel1)
        Me.orz.Controls.Add(Me.Button1)
        Me.orz.Controls.Add(Me.asd)
        Me.orz.Controls.Add(Me.Label1)
        Me.orz.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.orz.Location = New System.Drawing.Point(12, 12)
        Me.orz.Name = "orz"
        Me.orz.Size = New System.Drawing.Size(441, 128)
        Me.orz.TabIndex = 9
        Me.orz.TabStop = False
        Me.orz.Text = "注册 "
        Me.orz.Visible = False
        '
        'mccd
        '
        Me.mccd.Enabled = False
        Me.mccd.Location = New System.Drawing.Point(91, 14)
        Me.mccd.Name = "mccd"
        Me.mccd.Size = New System.Drawing.Size(344, 21)
        Me.mccd.TabIndex = 4
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.GreenYellow
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 106)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(257, 12)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "购买本产品，只需15元RMB。详询 www.calc.example"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(307, 101)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 25)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "确认注册"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'asd
        '
        Me.asd.Location = New System.Drawing.Point(8, 41)
        Me.asd.Multiline = True
        Me.asd.Name = "asd"
        Me.asd.Size = New System.Drawing.Size(427, 56)
        Me.asd.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(8, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "请输入注册码"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(131, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.welcomeing_title
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(441, 128)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'cacbox
        '
        Me.cacbox.CueBannerText = "输入算式直接计算"
        Me.cacbox.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cacbox.Location = New System.Drawing.Point(12, 382)
        Me.cacbox.Name = "cacbox"
        Me.cacbox.Size = New System.Drawing.Size(391, 23)
        Me.cacbox.TabIndex = 14
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button2.Image = My.Resources.Resources.datecac
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(12, 146)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(220, 74)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "日期计算"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button3.Image = My.Resources.Resources.graphics
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(238, 144)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(214, 74)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "图形计算"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button4.Image = My.Resources.Resources.packageutilities
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(12, 224)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(220, 74)
        Me.Button4.TabIndex = 16
        Me.Button4.Text = "角度计算"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button5.Image = My.Resources.Resources._1260095165_ConvertbotAlt1
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(238, 224)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(214, 74)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "单位转换"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'cacstright
        '
        Me.cacstright.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cacstright.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.cacstright.Location = New System.Drawing.Point(415, 382)
        Me.cacstright.Name = "cacstright"
        Me.cacstright.Size = New System.Drawing.Size(44, 23)
        Me.cacstright.TabIndex = 18
        Me.cacstright.Text = "计算"
        Me.cacstright.UseVisualStyleBackColor = True
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ToolStripButton7.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.ToolStripButton7.Location = New System.Drawing.Point(409, 112)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(43, 27)
        Me.ToolStripButton7.TabIndex = 19
        Me.ToolStripButton7.Text = "注册"
        Me.ToolStripButton7.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button6.Image = My.Resources.Resources.Money_Calculator
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(11, 304)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(221, 72)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "利率计算"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("微软雅黑", 20.0!)
        Me.Button7.Image = My.Resources.Resources.system_help
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(238, 304)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(214, 72)
        Me.Button7.TabIndex = 16
        Me.Button7.Text = "帮助"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = True
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(471, 416)
        Me.Controls.Add(Me.ToolStripButton7)
        Me.Controls.Add(Me.cacstright)
        Me.Controls.Add(Me.cacbox)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.orz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.Name = "MDIParent1"
        Me.Text = "ellabex 多功能计算器 3.0"
        Me.orz.ResumeLayout(False)
        Me.orz.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents orz As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents asd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mccd As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cacbox As VistaControls.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents cacstright As VistaControls.Button
    Friend WithEvents ToolStripButton7 As VistaControls.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
End Class
