' Stand-in for DevComponents DotNetBar's LabelX, which can't be had here: a Label that shows its
' text-markup (<div align=...>, <font color=...>) as plain text, aligned by TextAlignment.

Public Enum eDotNetBarStyle
    Office2007
End Enum

Public Class LabelX
    Inherits Label

    Public Property CommandParameter As Object
    Public Property Style As eDotNetBarStyle
    Public Property TextAlignment As StringAlignment = StringAlignment.Near

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim plain As String = System.Net.WebUtility.HtmlDecode(System.Text.RegularExpressions.Regex.Replace(Text, "<[^>]*>", ""))
        Dim flags As TextFormatFlags = TextFormatFlags.WordBreak Or TextFormatFlags.VerticalCenter
        If TextAlignment = StringAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
        If TextAlignment = StringAlignment.Far Then flags = flags Or TextFormatFlags.Right
        TextRenderer.DrawText(e.Graphics, plain, Font, ClientRectangle, ForeColor, flags)
    End Sub
End Class
