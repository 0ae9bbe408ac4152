''' <summary>
''' Computes the area and perimeter of a circle, rectangle or triangle from up to three text boxes
''' and writes both to ResultBox. The radio handler enables only the boxes the chosen shape reads. A
''' value that fails to convert to Double ends in a warning dialog.
''' </summary>
Public Class Form2
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A failed conversion, such as letters or an empty box, jumps to A and leaves ResultBox as
        ' it was.
        On Error GoTo A
        Dim a, b, c, s As Double
        a = CType(FirstBox.Text, Double)
        If CircleRadio.Checked Then
            ResultBox.Text = "面积 " & Math.PI * a * a & "  周长 " & 2 * Math.PI * a
        ElseIf RectangleRadio.Checked Then
            b = CType(SecondBox.Text, Double)
            ResultBox.Text = "面积 " & a * b & "  周长 " & 2 * (a + b)
        Else
            b = CType(SecondBox.Text, Double)
            c = CType(ThirdBox.Text, Double)
            ' Heron's formula, from the half perimeter s.
            s = (a + b + c) / 2
            ' For sides 3, 4, 5: s = 6, the product is 6·3·2·1 = 36, so the area is 6 and the
            ' perimeter 12. Sides that break the triangle inequality give a negative product, and
            ' Math.Sqrt then returns NaN.
            ResultBox.Text = "面积 " & Math.Sqrt(s * (s - a) * (s - b) * (s - c)) & "  周长 " & a + b + c
        End If
        Exit Sub
A:      VistaControls.TaskDialog.TaskDialog.Show("同志，我们这里不太欢迎其他字符……", "错误提示", "请确认您输入的是数字。", VistaControls.TaskDialog.TaskDialogButton.OK, VistaControls.TaskDialog.TaskDialogIcon.SecurityShield)
    End Sub

    Private Sub ShapeRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CircleRadio.CheckedChanged, RectangleRadio.CheckedChanged, TriangleRadio.CheckedChanged
        ' A circle takes the radius, a rectangle length and width, a triangle its three sides.
        SecondBox.Enabled = RectangleRadio.Checked Or TriangleRadio.Checked
        ThirdBox.Enabled = TriangleRadio.Checked
    End Sub
End Class
