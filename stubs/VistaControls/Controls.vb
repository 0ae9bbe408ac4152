' Stand-in for the VistaControls library (Windows Vista look controls), which can't be had here:
' plain WinForms controls with the properties that the calculator's designers set.

''' <summary>A TextBox that shows CueBannerText in grey while it is empty.</summary>
Public Class TextBox
    Inherits System.Windows.Forms.TextBox

    Private ReadOnly cue As New Label With {.ForeColor = SystemColors.GrayText, .AutoSize = True, .Location = New Point(1, 1)}

    Public Sub New()
        Controls.Add(cue)
        AddHandler cue.Click, Sub() Focus()
    End Sub

    Public Property CueBannerText As String
        Get
            Return cue.Text
        End Get
        Set(ByVal value As String)
            cue.Text = value
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        cue.Visible = TextLength = 0
        MyBase.OnTextChanged(e)
    End Sub
End Class

Public Class Button
    Inherits System.Windows.Forms.Button
End Class

Public Class ListView
    Inherits System.Windows.Forms.ListView
End Class

''' <summary>A button with a second line of smaller text, the Note, under its Text.</summary>
Public Class CommandLink
    Inherits System.Windows.Forms.Button

    Private noteText As String

    Public Sub New()
        TextAlign = ContentAlignment.TopLeft
    End Sub

    Public Property Note As String
        Get
            Return noteText
        End Get
        Set(ByVal value As String)
            noteText = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using small As New Font(Font.FontFamily, Font.Size * 0.85F)
            TextRenderer.DrawText(e.Graphics, noteText, small, New Point(6, Font.Height + 8), SystemColors.GrayText)
        End Using
    End Sub
End Class

''' <summary>A label with a line drawn after its text.</summary>
Public Class LabeledDivider
    Inherits Control

    Public Property DividerColor As Color = SystemColors.ControlDark

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim size As Size = TextRenderer.MeasureText(Text, Font)
        TextRenderer.DrawText(e.Graphics, Text, Font, Point.Empty, ForeColor)
        Using pen As New Pen(DividerColor)
            e.Graphics.DrawLine(pen, size.Width + 4, size.Height \ 2, Width, size.Height \ 2)
        End Using
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Invalidate()
        MyBase.OnTextChanged(e)
    End Sub
End Class

''' <summary>A panel for the bottom band of a window; RenderOnGlass has no effect without glass.</summary>
Public Class HorizontalPanel
    Inherits Panel

    Public Property RenderOnGlass As Boolean
End Class

Namespace ThemeText
    ''' <summary>A label whose TextAlign is horizontal only.</summary>
    Public Class ThemedLabel
        Inherits Label

        Public Shadows Property TextAlign As HorizontalAlignment
            Get
                Return If(MyBase.TextAlign = ContentAlignment.TopRight, HorizontalAlignment.Right, If(MyBase.TextAlign = ContentAlignment.TopCenter, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End Get
            Set(ByVal value As HorizontalAlignment)
                MyBase.TextAlign = If(value = HorizontalAlignment.Right, ContentAlignment.TopRight, If(value = HorizontalAlignment.Center, ContentAlignment.TopCenter, ContentAlignment.TopLeft))
            End Set
        End Property
    End Class
End Namespace

Namespace Dwm
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)>
    Public Structure Margins
        Public Left As Integer
        Public Right As Integer
        Public Top As Integer
        Public Bottom As Integer

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Structure

    Public NotInheritable Class DwmManager
        <System.Runtime.InteropServices.DllImport("dwmapi.dll")>
        Private Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef margins As Margins) As Integer
        End Function

        ''' <summary>Extends the window frame (glass) into the client area by the margins.</summary>
        Public Shared Sub EnableGlassFrame(ByVal window As Form, ByVal margins As Margins)
            DwmExtendFrameIntoClientArea(window.Handle, margins)
        End Sub
    End Class
End Namespace
