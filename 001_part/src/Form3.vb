' Calculates with angles given in degrees, minutes and seconds, on a form whose header uses DWM
' glass. Button1_Click reads the first angle and either adds or subtracts a second angle, or
' multiplies or divides it by a whole-number factor, then normalises the carries into ResultBox.
' The radio handlers enable only the inputs the chosen operation uses, and Load and Paint share
' pMargins and the same composition check.
Imports System.Runtime.InteropServices.Marshal
Imports VistaControls.TaskDialog
Imports VistaControls.TaskDialog.TaskDialog
Imports VistaControls.Dwm

Public Class Form3
    ''' <summary>
    ''' The 100-pixel top margin is the height painted black in Form3_Paint.
    ''' </summary>
    Dim pMargins As New Margins() With {.Top = 100}
    ''' <summary>
    ''' Any case other than add or subtract falls to the multiply/divide branch, and any failed
    ''' conversion or other runtime error jumps to label A.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo A
        If AddRadio.Checked Or SubtractRadio.Checked Then
            Dim k1, k2, k3, p1, p2, p3
            k1 = CType(FirstDegreesBox.Text, Int32) '度
            k2 = CType(FirstMinutesBox.Text, Int32) '分
            k3 = CType(FirstSecondsBox.Text, Int32) '秒
            p1 = CType(SecondDegreesBox.Text, Int32) '度
            p2 = CType(SecondMinutesBox.Text, Int32) '分
            p3 = CType(SecondSecondsBox.Text, Int32) '秒
            ' Negating each part of the second angle lets subtraction reuse the addition and carry
            ' steps.
            If SubtractRadio.Checked Then p1 = -p1 : p2 = -p2 : p3 = -p3
            k1 = k1 + p1
            k2 = k2 + p2
            k3 = k3 + p3
            ' \ and Mod truncate toward zero and keep the sign, so negative parts survive here and
            ' are borrowed below.
            k2 = k2 + k3 \ 60
            k3 = k3 Mod 60
            k1 = k1 + k2 \ 60
            k2 = k2 Mod 60
            ' Example: 10°20′30″ − 5°40′50″ gives 5, −20, −20; borrowing makes the seconds 40 and
            ' the minutes −21, then the minutes 39 and the degrees 4, so 4°39′40″.
            If k3 < 0 Then k3 = 60 + k3 : k2 = k2 - 1
            If k2 < 0 Then k2 = k2 + 60 : k1 = k1 - 1
            ResultBox.Text = k1 & "°" & k2 & "′" & k3 & "″"
        Else
            Dim d1, d2, d3, d4
            d1 = CType(FirstDegreesBox.Text, Int32) '度
            d2 = CType(FirstMinutesBox.Text, Int32) '分
            d3 = CType(FirstSecondsBox.Text, Int32) '秒
            d4 = CType(FactorBox.Text, Int32)
            ' Division is done as multiplication by the reciprocal, so the parts may become
            ' fractional. A fraction of a degree or minute is carried down as minutes or seconds,
            ' so only the seconds keep one.
            If DivideRadio.Checked Then d4 = 1 / d4
            ' Example: 10°30′45″ × 3 gives d1 = 30, d2 = 90, d3 = 135, and the carries make
            ' 31°32′15″; 10°0′0″ ÷ 4 gives d1 = 2.5, whose half becomes d2 = 30, so 2°30′0″.
            d1 = d1 * d4
            d2 = d2 * d4 + (d1 - Int(d1)) * 60
            d1 = Int(d1)
            d3 = d3 * d4 + (d2 - Int(d2)) * 60
            d2 = Int(d2)
            ' Int rounds down, where \ would round 59.5 seconds up to a whole minute.
            d2 += Int(d3 / 60)
            d3 = d3 Mod 60
            d1 += Int(d2 / 60)
            d2 = d2 Mod 60
            If d3 > 60 Then
                d2 += d3 \ 60
                d3 = d3 Mod 60
            End If
            If d2 > 60 Then
                d1 += d2 \ 60
                d2 = d2 Mod 60
            End If
            ResultBox.Text = d1 & "°" & d2 & "′" & d3 & "″"
        End If
        Exit Sub
' Reached on any runtime error in the handler, such as non-numeric text; ResultBox keeps its
' previous text.
A:      TaskDialog.Show("同志，我们这里不太欢迎其他字符……", "错误提示", "请确认您输入的是数字。", TaskDialogButton.OK, TaskDialogIcon.SecurityShield)
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim isRun = False
        ' DWM exists only from Windows major version 6; on older systems, or with composition off,
        ' the themed labels are shown instead of glass.
        If Environment.OSVersion.Version.Major >= 6 Then
            DwmIsCompositionEnabled(isRun)
            If isRun = True Then
                ' Extends the glass frame 100 pixels down into the client area.
                DwmManager.EnableGlassFrame(Me, pMargins)
            Else
                ThemedLabel1.Visible = True
                ThemedLabel2.Visible = True
                ThemedLabel3.Visible = True
            End If
        Else
            ThemedLabel1.Visible = True
            ThemedLabel2.Visible = True
            ThemedLabel3.Visible = True

        End If
    End Sub


    Private Sub AddRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRadio.CheckedChanged
        ' All four radio handlers run these same assignments, so whichever radio changed, the
        ' second-angle boxes stay enabled only for add or subtract and the factor box only for
        ' multiply or divide.
        SecondDegreesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondMinutesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondSecondsBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        FactorBox.Enabled = MultiplyRadio.Checked Or DivideRadio.Checked
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Form3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim isRun = False
        If Environment.OSVersion.Version.Major >= 6 Then
            DwmIsCompositionEnabled(isRun)
            If isRun = True Then
                ' DWM shows black client pixels under the extended frame as glass, and the strip
                ' spans the full form width.
                e.Graphics.FillRectangle(Brushes.Black, New Rectangle(0, 0, Me.Width, pMargins.Top))
            End If
        End If
    End Sub

    Private Sub FirstDegreesBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SubtractRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubtractRadio.CheckedChanged
        SecondDegreesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondMinutesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondSecondsBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        FactorBox.Enabled = MultiplyRadio.Checked Or DivideRadio.Checked
    End Sub

    Private Sub MultiplyRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiplyRadio.CheckedChanged
        SecondDegreesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondMinutesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondSecondsBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        FactorBox.Enabled = MultiplyRadio.Checked Or DivideRadio.Checked
    End Sub

    Private Sub DivideRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivideRadio.CheckedChanged
        SecondDegreesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondMinutesBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        SecondSecondsBox.Enabled = AddRadio.Checked Or SubtractRadio.Checked
        FactorBox.Enabled = MultiplyRadio.Checked Or DivideRadio.Checked
    End Sub
End Class
