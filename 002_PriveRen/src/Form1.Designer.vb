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

    ' 注意: 以下过程是 Windows 窗体设计器所必需的
    ' 可以使用 Windows 窗体设计器修改它。  
    ' 不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextbosCM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TrimUrlShortenerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IsgdUrlShortenerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TinyurlUrlShortenerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ViewLable = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.mybox = New System.Windows.Forms.ListBox()
        Me.allbox = New System.Windows.Forms.ListBox()
        Me.randombox = New System.Windows.Forms.ListBox()
        Me.dmbox = New System.Windows.Forms.ListBox()
        Me.ProfileLable = New DevComponents.DotNetBar.LabelX()
        Me.UserCM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UsernameItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescribtionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavouritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FriendsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FollowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextbosCM.SuspendLayout()
        Me.UserCM.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.ContextMenuStrip = Me.TextbosCM
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextbosCM
        '
        Me.TextbosCM.AccessibleDescription = Nothing
        Me.TextbosCM.AccessibleName = Nothing
        resources.ApplyResources(Me.TextbosCM, "TextbosCM")
        Me.TextbosCM.BackgroundImage = Nothing
        Me.TextbosCM.Font = Nothing
        Me.TextbosCM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrimUrlShortenerToolStripMenuItem, Me.IsgdUrlShortenerToolStripMenuItem, Me.TinyurlUrlShortenerToolStripMenuItem})
        Me.TextbosCM.Name = "TextbosCM"
        '
        'TrimUrlShortenerToolStripMenuItem
        '
        Me.TrimUrlShortenerToolStripMenuItem.AccessibleDescription = Nothing
        Me.TrimUrlShortenerToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.TrimUrlShortenerToolStripMenuItem, "TrimUrlShortenerToolStripMenuItem")
        Me.TrimUrlShortenerToolStripMenuItem.BackgroundImage = Nothing
        Me.TrimUrlShortenerToolStripMenuItem.Name = "TrimUrlShortenerToolStripMenuItem"
        Me.TrimUrlShortenerToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'IsgdUrlShortenerToolStripMenuItem
        '
        Me.IsgdUrlShortenerToolStripMenuItem.AccessibleDescription = Nothing
        Me.IsgdUrlShortenerToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.IsgdUrlShortenerToolStripMenuItem, "IsgdUrlShortenerToolStripMenuItem")
        Me.IsgdUrlShortenerToolStripMenuItem.BackgroundImage = Nothing
        Me.IsgdUrlShortenerToolStripMenuItem.Name = "IsgdUrlShortenerToolStripMenuItem"
        Me.IsgdUrlShortenerToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'TinyurlUrlShortenerToolStripMenuItem
        '
        Me.TinyurlUrlShortenerToolStripMenuItem.AccessibleDescription = Nothing
        Me.TinyurlUrlShortenerToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.TinyurlUrlShortenerToolStripMenuItem, "TinyurlUrlShortenerToolStripMenuItem")
        Me.TinyurlUrlShortenerToolStripMenuItem.BackgroundImage = Nothing
        Me.TinyurlUrlShortenerToolStripMenuItem.Name = "TinyurlUrlShortenerToolStripMenuItem"
        Me.TinyurlUrlShortenerToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleDescription = Nothing
        Me.TextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackgroundImage = Nothing
        Me.TextBox1.Font = Nothing
        Me.TextBox1.Name = "TextBox1"
        '
        'ViewLable
        '
        Me.ViewLable.AccessibleDescription = Nothing
        Me.ViewLable.AccessibleName = Nothing
        resources.ApplyResources(Me.ViewLable, "ViewLable")
        Me.ViewLable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ViewLable.Font = Nothing
        Me.ViewLable.Name = "ViewLable"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        '
        'mybox
        '
        Me.mybox.AccessibleDescription = Nothing
        Me.mybox.AccessibleName = Nothing
        resources.ApplyResources(Me.mybox, "mybox")
        Me.mybox.BackgroundImage = Nothing
        Me.mybox.Font = Nothing
        Me.mybox.FormattingEnabled = True
        Me.mybox.Name = "mybox"
        '
        'allbox
        '
        Me.allbox.AccessibleDescription = Nothing
        Me.allbox.AccessibleName = Nothing
        resources.ApplyResources(Me.allbox, "allbox")
        Me.allbox.BackgroundImage = Nothing
        Me.allbox.Font = Nothing
        Me.allbox.FormattingEnabled = True
        Me.allbox.Name = "allbox"
        '
        'randombox
        '
        Me.randombox.AccessibleDescription = Nothing
        Me.randombox.AccessibleName = Nothing
        resources.ApplyResources(Me.randombox, "randombox")
        Me.randombox.BackgroundImage = Nothing
        Me.randombox.Font = Nothing
        Me.randombox.FormattingEnabled = True
        Me.randombox.Name = "randombox"
        '
        'dmbox
        '
        Me.dmbox.AccessibleDescription = Nothing
        Me.dmbox.AccessibleName = Nothing
        resources.ApplyResources(Me.dmbox, "dmbox")
        Me.dmbox.BackgroundImage = Nothing
        Me.dmbox.Font = Nothing
        Me.dmbox.FormattingEnabled = True
        Me.dmbox.Name = "dmbox"
        '
        'ProfileLable
        '
        Me.ProfileLable.AccessibleDescription = Nothing
        Me.ProfileLable.AccessibleName = Nothing
        resources.ApplyResources(Me.ProfileLable, "ProfileLable")
        Me.ProfileLable.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ProfileLable.BackgroundImage = Nothing
        Me.ProfileLable.CommandParameter = Nothing
        Me.ProfileLable.ContextMenuStrip = Me.UserCM
        Me.ProfileLable.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ProfileLable.Font = Nothing
        Me.ProfileLable.Name = "ProfileLable"
        Me.ProfileLable.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ProfileLable.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'UserCM
        '
        Me.UserCM.AccessibleDescription = Nothing
        Me.UserCM.AccessibleName = Nothing
        resources.ApplyResources(Me.UserCM, "UserCM")
        Me.UserCM.BackgroundImage = Nothing
        Me.UserCM.Font = Nothing
        Me.UserCM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsernameItem, Me.DescribtionToolStripMenuItem, Me.FavouritesToolStripMenuItem, Me.FollowersToolStripMenuItem, Me.FriendsToolStripMenuItem, Me.LocationToolStripMenuItem, Me.FollowToolStripMenuItem, Me.BlockToolStripMenuItem})
        Me.UserCM.Name = "UserCM"
        '
        'UsernameItem
        '
        Me.UsernameItem.AccessibleDescription = Nothing
        Me.UsernameItem.AccessibleName = Nothing
        resources.ApplyResources(Me.UsernameItem, "UsernameItem")
        Me.UsernameItem.BackgroundImage = Nothing
        Me.UsernameItem.Name = "UsernameItem"
        Me.UsernameItem.ShortcutKeyDisplayString = Nothing
        '
        'DescribtionToolStripMenuItem
        '
        Me.DescribtionToolStripMenuItem.AccessibleDescription = Nothing
        Me.DescribtionToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.DescribtionToolStripMenuItem, "DescribtionToolStripMenuItem")
        Me.DescribtionToolStripMenuItem.BackgroundImage = Nothing
        Me.DescribtionToolStripMenuItem.Name = "DescribtionToolStripMenuItem"
        Me.DescribtionToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'FavouritesToolStripMenuItem
        '
        Me.FavouritesToolStripMenuItem.AccessibleDescription = Nothing
        Me.FavouritesToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FavouritesToolStripMenuItem, "FavouritesToolStripMenuItem")
        Me.FavouritesToolStripMenuItem.BackgroundImage = Nothing
        Me.FavouritesToolStripMenuItem.Name = "FavouritesToolStripMenuItem"
        Me.FavouritesToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'FollowersToolStripMenuItem
        '
        Me.FollowersToolStripMenuItem.AccessibleDescription = Nothing
        Me.FollowersToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FollowersToolStripMenuItem, "FollowersToolStripMenuItem")
        Me.FollowersToolStripMenuItem.BackgroundImage = Nothing
        Me.FollowersToolStripMenuItem.Name = "FollowersToolStripMenuItem"
        Me.FollowersToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'FriendsToolStripMenuItem
        '
        Me.FriendsToolStripMenuItem.AccessibleDescription = Nothing
        Me.FriendsToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FriendsToolStripMenuItem, "FriendsToolStripMenuItem")
        Me.FriendsToolStripMenuItem.BackgroundImage = Nothing
        Me.FriendsToolStripMenuItem.Name = "FriendsToolStripMenuItem"
        Me.FriendsToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'LocationToolStripMenuItem
        '
        Me.LocationToolStripMenuItem.AccessibleDescription = Nothing
        Me.LocationToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.LocationToolStripMenuItem, "LocationToolStripMenuItem")
        Me.LocationToolStripMenuItem.BackgroundImage = Nothing
        Me.LocationToolStripMenuItem.Name = "LocationToolStripMenuItem"
        Me.LocationToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'FollowToolStripMenuItem
        '
        Me.FollowToolStripMenuItem.AccessibleDescription = Nothing
        Me.FollowToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FollowToolStripMenuItem, "FollowToolStripMenuItem")
        Me.FollowToolStripMenuItem.BackgroundImage = Nothing
        Me.FollowToolStripMenuItem.Name = "FollowToolStripMenuItem"
        Me.FollowToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'BlockToolStripMenuItem
        '
        Me.BlockToolStripMenuItem.AccessibleDescription = Nothing
        Me.BlockToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BlockToolStripMenuItem, "BlockToolStripMenuItem")
        Me.BlockToolStripMenuItem.BackgroundImage = Nothing
        Me.BlockToolStripMenuItem.Name = "BlockToolStripMenuItem"
        Me.BlockToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.LabelX1)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleDescription = Nothing
        Me.ComboBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackgroundImage = Nothing
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = Nothing
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleDescription = Nothing
        Me.CheckBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackgroundImage = Nothing
        Me.CheckBox1.Font = Nothing
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'LabelX1
        '
        Me.LabelX1.AccessibleDescription = Nothing
        Me.LabelX1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelX1, "LabelX1")
        Me.LabelX1.BackgroundImage = Nothing
        Me.LabelX1.CommandParameter = Nothing
        Me.LabelX1.Font = Nothing
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AcceptButton = Me.Button1
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProfileLable)
        Me.Controls.Add(Me.dmbox)
        Me.Controls.Add(Me.randombox)
        Me.Controls.Add(Me.allbox)
        Me.Controls.Add(Me.mybox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ViewLable)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.TextbosCM.ResumeLayout(False)
        Me.UserCM.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ViewLable As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents mybox As System.Windows.Forms.ListBox
    Friend WithEvents allbox As System.Windows.Forms.ListBox
    Friend WithEvents randombox As System.Windows.Forms.ListBox
    Friend WithEvents dmbox As System.Windows.Forms.ListBox
    Friend WithEvents ProfileLable As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents UserCM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UsernameItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescribtionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FavouritesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FriendsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FollowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextbosCM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TrimUrlShortenerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IsgdUrlShortenerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TinyurlUrlShortenerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button

End Class
