' Stand-in for the VistaControls task dialog, which can't be had here: a modal WinForms dialog
' with the main instruction, the content, a button for each custom button (as command links when
' UseCommandLinks is set) and the common buttons; Show returns the id of the button pressed.
Namespace TaskDialog

    <Flags()>
    Public Enum TaskDialogButton
        OK = 1
    End Enum

    Public Enum TaskDialogIcon
        Information
        ShieldBlue
        SecurityShield
        SecurityShieldBlue
        SecurityError
        SecuritySuccess
    End Enum

    Public Class CustomButton
        Public Property Id As Integer
        Public Property Text As String

        Public Sub New(ByVal id As Integer, ByVal text As String)
            Me.Id = id
            Me.Text = text
        End Sub
    End Class

    Public Structure Results
        Public ButtonID As Integer
    End Structure

    Public Class TaskDialog
        ' IDOK and IDCANCEL, the ids that Windows gives the common buttons and the close box.
        Private Const IdOk As Integer = 1
        Private Const IdCancel As Integer = 2

        Public Property Instruction As String
        Public Property Title As String
        Public Property Content As String
        Public Property CommonButtons As TaskDialogButton
        Public Property CustomButtons As CustomButton()
        Public Property UseCommandLinks As Boolean

        ''' <summary>
        ''' The icon argument is never stored, so this stub's dialog shows no icon, unlike the
        ''' library's task dialog, which shows the chosen one.
        ''' </summary>
        Public Sub New(ByVal instruction As String, ByVal title As String, ByVal content As String, ByVal commonButtons As TaskDialogButton, ByVal icon As TaskDialogIcon)
            Me.Instruction = instruction
            Me.Title = title
            Me.Content = content
            Me.CommonButtons = commonButtons
        End Sub

        Public Shared Function Show(ByVal instruction As String, ByVal title As String, ByVal content As String, ByVal commonButtons As TaskDialogButton, ByVal icon As TaskDialogIcon) As Results
            Return New TaskDialog(instruction, title, content, commonButtons, icon).Show()
        End Function

        Public Function Show() As Results
            Dim result As New Results With {.ButtonID = IdCancel}
            Using dialog As New Form With {.Text = Title, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, .MinimizeBox = False,
                                           .StartPosition = FormStartPosition.CenterScreen, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .ShowInTaskbar = False}
                Dim panel As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(10), .MaximumSize = New Size(460, 0)}
                dialog.Controls.Add(panel)
                panel.Controls.Add(New Label With {.Text = Instruction, .AutoSize = True, .MaximumSize = New Size(440, 0), .ForeColor = Color.Navy,
                                                   .Font = New Font(dialog.Font.FontFamily, dialog.Font.Size * 1.4F)})
                panel.Controls.Add(New Label With {.Text = Content, .AutoSize = True, .MaximumSize = New Size(440, 0), .Margin = New Padding(3, 8, 3, 8)})
                Dim buttons As New List(Of Tuple(Of Integer, Windows.Forms.Button))
                For Each custom As CustomButton In If(CustomButtons, New CustomButton() {})
                    Dim lines() As String = custom.Text.Split(ControlChars.Lf)
                    If UseCommandLinks Then
                        Dim link As New CommandLink With {.Text = lines(0), .Note = String.Join(" ", lines, 1, lines.Length - 1), .Size = New Size(430, 52)}
                        buttons.Add(Tuple.Create(custom.Id, CType(link, Windows.Forms.Button)))
                    Else
                        buttons.Add(Tuple.Create(custom.Id, New Windows.Forms.Button With {.Text = lines(0), .AutoSize = True}))
                    End If
                Next
                If (CommonButtons And TaskDialogButton.OK) <> 0 Then
                    buttons.Add(Tuple.Create(IdOk, New Windows.Forms.Button With {.Text = "OK"}))
                End If
                For Each pair As Tuple(Of Integer, Windows.Forms.Button) In buttons
                    Dim id As Integer = pair.Item1
                    AddHandler pair.Item2.Click, Sub()
                                                     result.ButtonID = id
                                                     dialog.Close()
                                                 End Sub
                    panel.Controls.Add(pair.Item2)
                Next
                dialog.ShowDialog()
            End Using
            Return result
        End Function
    End Class
End Namespace
