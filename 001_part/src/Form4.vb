' Converts a number typed into one of four tabs between units picked in two lists, and puts glass
' on the window's top band when desktop composition is on. Each tab has three event handlers: one
' for its input box and one for each of its lists. All three run the same two-step computation:
' read the input with CDbl, multiply by one list's factor, divide by the other's, and write the
' result to the output box. The handlers share no state and read the current text and both
' selected indexes each time, so events can fire in any order. Form4_Load enables the glass frame
' over the band held in pMargins, and Form4_Paint repeats the same OS and composition test before
' filling that band black.
Imports VistaControls.Dwm


''' <summary>
''' Unit conversion window. Each tab has its own input box, output box and a pair of From/To lists.
''' Typing or changing either list recomputes the output. Length, area and time factors count the unit
''' per metre, square metre or year, so the output is input × To factor ÷ From factor; capacity
''' factors count bytes per unit, so there it is input × From factor ÷ To factor.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' Recomputes LengthOutput each time the text changes. The result is input × To factor ÷ From
    ''' factor. For example, 2 with From index 5 (factor 1) and To index 14 (factor 100) gives 2 ×
    ''' 100 ÷ 1 = 200. From index 1 (1000) to To index 6 (1000000) gives 2 × 1000000 ÷ 1000 = 2000.
    ''' </summary>
    Private Sub LengthInput_TextChanged(sender As Object, e As EventArgs) Handles LengthInput.TextChanged
        ' Any error in the handler, such as CDbl failing on empty or non-numeric text, is skipped
        ' and execution goes on at the next statement, so no exception reaches the form.
        On Error Resume Next
        ' CDbl keeps a fraction, so "2.5" stays 2.5. Text that is not a number fails here.
        Dim xy As Object = CDbl(LengthInput.Text)
        ' Select Case matches by value, so the interleaved order of the Case lines does not
        ' matter. A SelectedIndex of -1 (nothing selected), or any index above 18, matches no Case
        ' and leaves the value unscaled, as if the factor were 1.
        Select Case LengthToCombo.SelectedIndex
            Case 0
                xy *= 0.001
            Case 9
                xy *= 10
            Case 1
                xy *= 1000
            Case 10
                xy *= 0.002
            Case 2
                xy *= 3
            Case 11
                xy *= 300
            Case 3
                xy *= 0.00054
            Case 12
                xy *= 0.0006214
            Case 4
                xy *= 1.0936133
            Case 13
                xy *= 39.3700787
            Case 5
                ' Index 5 is the factor-1 entry, and every other factor in this table is relative
                ' to it. The same 19 indexes and factors must appear in both Select blocks of all
                ' three length handlers.
                xy *= 1
            Case 14
                xy *= 100
            Case 6
                xy *= 1000000
            Case 15
                xy *= 0.3
            Case 7
                xy *= 30
            Case 16
                xy *= 3000
            Case 8
                xy *= 0.5468066
            Case 17
                xy *= 0.004971
            Case 18
                xy *= 3.2808399
        End Select
        ' Divides by the same table the To step multiplied by. The same unit on both sides
        ' therefore returns the input unchanged.
        Select Case LengthFromCombo.SelectedIndex
            Case 0

                xy /= 0.001
            Case 9
                xy /= 10
            Case 1
                xy /= 1000
            Case 10
                xy /= 0.002
            Case 2
                xy /= 3
            Case 11
                xy /= 300
            Case 3
                xy /= 0.00054
            Case 12
                xy /= 0.0006214
            Case 4
                xy /= 1.0936133
            Case 13
                xy /= 39.3700787
            Case 5
                xy /= 1
            Case 14
                xy /= 100
            Case 6
                xy /= 1000000
            Case 15
                xy /= 0.3
            Case 7
                xy /= 30
            Case 16
                xy /= 3000
            Case 8
                xy /= 0.5468066
            Case 17
                xy /= 0.004971
            Case 18
                xy /= 3.2808399
        End Select
        ' xy holds a Double here, and assigning it to Text turns it into a string in the current
        ' culture's number format.
        LengthOutput.Text = xy
    End Sub

    ''' <summary>
    ''' Runs the same computation as LengthInput_TextChanged when the From list changes, so the
    ''' output follows a new source unit without retyping. The factor tables are repeated in each of
    ''' the three length handlers. A factor changed in only some of the six Select blocks would make
    ''' the output depend on which control fired last.
    ''' </summary>
    Private Sub LengthFromCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LengthFromCombo.SelectedIndexChanged
        On Error Resume Next
        Dim xy As Object = CDbl(LengthInput.Text)
        Select Case LengthToCombo.SelectedIndex
            Case 0
                xy *= 0.001
            Case 9
                xy *= 10
            Case 1
                xy *= 1000
            Case 10
                xy *= 0.002
            Case 2
                xy *= 3
            Case 11
                xy *= 300
            Case 3
                xy *= 0.00054
            Case 12
                xy *= 0.0006214
            Case 4
                xy *= 1.0936133
            Case 13
                xy *= 39.3700787
            Case 5
                xy *= 1
            Case 14
                xy *= 100
            Case 6
                xy *= 1000000
            Case 15
                xy *= 0.3
            Case 7
                xy *= 30
            Case 16
                xy *= 3000
            Case 8
                xy *= 0.5468066
            Case 17
                xy *= 0.004971
            Case 18
                xy *= 3.2808399
        End Select
        Select Case LengthFromCombo.SelectedIndex
            Case 0

                xy /= 0.001
            Case 9
                xy /= 10
            Case 1
                xy /= 1000
            Case 10
                xy /= 0.002
            Case 2
                xy /= 3
            Case 11
                xy /= 300
            Case 3
                xy /= 0.00054
            Case 12
                xy /= 0.0006214
            Case 4
                xy /= 1.0936133
            Case 13
                xy /= 39.3700787
            Case 5
                xy /= 1
            Case 14
                xy /= 100
            Case 6
                xy /= 1000000
            Case 15
                xy /= 0.3
            Case 7
                xy /= 30
            Case 16
                xy /= 3000
            Case 8
                xy /= 0.5468066
            Case 17
                xy /= 0.004971
            Case 18
                xy /= 3.2808399
        End Select
        LengthOutput.Text = xy
    End Sub

    ''' <summary>
    ''' The same length computation again, fired when the To list changes.
    ''' </summary>
    Private Sub LengthToCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LengthToCombo.SelectedIndexChanged
        On Error Resume Next
        Dim xy As Object = CDbl(LengthInput.Text)
        Select Case LengthToCombo.SelectedIndex
            Case 0
                xy *= 0.001
            Case 9
                xy *= 10
            Case 1
                xy *= 1000
            Case 10
                xy *= 0.002
            Case 2
                xy *= 3
            Case 11
                xy *= 300
            Case 3
                xy *= 0.00054
            Case 12
                xy *= 0.0006214
            Case 4
                xy *= 1.0936133
            Case 13
                xy *= 39.3700787
            Case 5
                xy *= 1
            Case 14
                xy *= 100
            Case 6
                xy *= 1000000
            Case 15
                xy *= 0.3
            Case 7
                xy *= 30
            Case 16
                xy *= 3000
            Case 8
                xy *= 0.5468066
            Case 17
                xy *= 0.004971
            Case 18
                xy *= 3.2808399
        End Select
        Select Case LengthFromCombo.SelectedIndex
            Case 0

                xy /= 0.001
            Case 9
                xy /= 10
            Case 1
                xy /= 1000
            Case 10
                xy /= 0.002
            Case 2
                xy /= 3
            Case 11
                xy /= 300
            Case 3
                xy /= 0.00054
            Case 12
                xy /= 0.0006214
            Case 4
                xy /= 1.0936133
            Case 13
                xy /= 39.3700787
            Case 5
                xy /= 1
            Case 14
                xy /= 100
            Case 6
                xy /= 1000000
            Case 15
                xy /= 0.3
            Case 7
                xy /= 30
            Case 16
                xy /= 3000
            Case 8
                xy /= 0.5468066
            Case 17
                xy /= 0.004971
            Case 18
                xy /= 3.2808399
        End Select
        LengthOutput.Text = xy
    End Sub
    '面积转换正文
    Private Sub AreaInput_TextChanged(sender As Object, e As EventArgs) Handles AreaInput.TextChanged
        ' Area follows the length pattern, with factors counted per square metre and index 3 as
        ' the factor-1 entry. For example, 5 from index 3 to index 5 gives 5 × 10000 ÷ 1 = 50000.
        ' And 2 from index 6 to index 3 gives 2 × 1 ÷ 1000000 = 0.000002.
        On Error Resume Next
        Dim xy As Object = CDbl(AreaInput.Text)
        Select Case AreaToCombo.SelectedIndex
            Case 0
                xy *= 0.000001
            Case 1
                xy *= 0.0001
            Case 2
                xy *= 0.0015
            Case 3
                xy *= 1
            Case 4
                xy *= 100
            Case 5
                xy *= 10000
            Case 6
                xy *= 1000000
            Case 7
                xy *= 0.0000003861026
            Case 8
                xy *= 0.0002471
            Case 9
                xy *= 0.0395369
            Case 10
                xy *= 1.19599
            Case 11
                xy *= 10.7639104
            Case 12
                xy *= 1550.0031
        End Select
        ' Both lists are looked up in the same factor table, so the items of each list must stay
        ' in this table's index order. Reordering the items in one list alone would pair them with
        ' the wrong factors.
        Select Case AreaFromCombo.SelectedIndex
            Case 0
                xy /= 0.000001
            Case 1
                xy /= 0.0001
            Case 2
                xy /= 0.0015
            Case 3
                xy /= 1
            Case 4
                xy /= 100
            Case 5
                xy /= 10000
            Case 6
                xy /= 1000000
            Case 7
                xy /= 0.0000003861026
            Case 8
                xy /= 0.0002471
            Case 9
                xy /= 0.0395369
            Case 10
                xy /= 1.19599
            Case 11
                xy /= 10.7639104
            Case 12
                xy /= 1550.0031
        End Select
        ' This line still runs when the input failed to parse, since On Error Resume Next carries
        ' execution on to each following statement.
        AreaOutput.Text = xy
    End Sub

    ''' <summary>
    ''' Repeats the area computation when the From list changes. Its two tables must stay identical
    ''' to those in AreaInput_TextChanged and AreaToCombo_SelectedIndexChanged.
    ''' </summary>
    Private Sub AreaFromCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AreaFromCombo.SelectedIndexChanged
        On Error Resume Next
        Dim xy As Object = CDbl(AreaInput.Text)
        Select Case AreaToCombo.SelectedIndex
            Case 0
                xy *= 0.000001
            Case 1
                xy *= 0.0001
            Case 2
                xy *= 0.0015
            Case 3
                xy *= 1
            Case 4
                xy *= 100
            Case 5
                xy *= 10000
            Case 6
                xy *= 1000000
            Case 7
                xy *= 0.0000003861026
            Case 8
                xy *= 0.0002471
            Case 9
                xy *= 0.0395369
            Case 10
                xy *= 1.19599
            Case 11
                xy *= 10.7639104
            Case 12
                xy *= 1550.0031
        End Select
        Select Case AreaFromCombo.SelectedIndex
            Case 0
                xy /= 0.000001
            Case 1
                xy /= 0.0001
            Case 2
                xy /= 0.0015
            Case 3
                xy /= 1
            Case 4
                xy /= 100
            Case 5
                xy /= 10000
            Case 6
                xy /= 1000000
            Case 7
                xy /= 0.0000003861026
            Case 8
                xy /= 0.0002471
            Case 9
                xy /= 0.0395369
            Case 10
                xy /= 1.19599
            Case 11
                xy /= 10.7639104
            Case 12
                xy /= 1550.0031
        End Select
        AreaOutput.Text = xy
    End Sub

    ''' <summary>
    ''' The same area computation, fired when the To list changes.
    ''' </summary>
    Private Sub AreaToCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AreaToCombo.SelectedIndexChanged
        On Error Resume Next
        Dim xy As Object = CDbl(AreaInput.Text)
        Select Case AreaToCombo.SelectedIndex
            Case 0
                xy *= 0.000001
            Case 1
                xy *= 0.0001
            Case 2
                xy *= 0.0015
            Case 3
                xy *= 1
            Case 4
                xy *= 100
            Case 5
                xy *= 10000
            Case 6
                xy *= 1000000
            Case 7
                xy *= 0.0000003861026
            Case 8
                xy *= 0.0002471
            Case 9
                xy *= 0.0395369
            Case 10
                xy *= 1.19599
            Case 11
                xy *= 10.7639104
            Case 12
                xy *= 1550.0031
        End Select
        Select Case AreaFromCombo.SelectedIndex
            Case 0
                xy /= 0.000001
            Case 1
                xy /= 0.0001
            Case 2
                xy /= 0.0015
            Case 3
                xy /= 1
            Case 4
                xy /= 100
            Case 5
                xy /= 10000
            Case 6
                xy /= 1000000
            Case 7
                xy /= 0.0000003861026
            Case 8
                xy /= 0.0002471
            Case 9
                xy /= 0.0395369
            Case 10
                xy /= 1.19599
            Case 11
                xy /= 10.7639104
            Case 12
                xy /= 1550.0031
        End Select
        AreaOutput.Text = xy
    End Sub
    '时间转换
    Private Sub TimeToCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TimeToCombo.SelectedIndexChanged
        ' Time factors count the unit per year. For example, 1 with From index 4 (365.25) and To
        ' index 7 (8766) gives 1 × 8766 ÷ 365.25 = 24. And 2 from index 3 (12) to index 2 (1)
        ' gives 2 × 1 ÷ 12 ≈ 0.1667.
        On Error Resume Next
        Dim xy As Object = CDbl(TimeInput.Text)
        Select Case TimeToCombo.SelectedIndex
            Case 0
                xy *= 0.01
            Case 1
                xy *= 0.1
            Case 2
                ' Index 2 is the factor-1 entry. Index 4 uses 365.25 per index 2, and the later
                ' entries are built from it.
                xy *= 1
            Case 3
                xy *= 12
            Case 4
                xy *= 365.25
            Case 5
                xy *= 52
            Case 6
                xy *= 4
            Case 7
                ' Derived from index 4: 365.25 × 24 = 8766. Index 8 is 8766 × 60 = 525960, and
                ' index 9 is 525960 × 60 = 31557600. Changing 365.25 means recomputing all three.
                xy *= 8766
            Case 8
                xy *= 525960
            Case 9
                xy *= 31557600
            Case 10
                ' Index 10 is index 9 × 1000 (31557600 × 1000), so it rests on the same 365.25
                ' base and must be recomputed with the others.
                xy *= 31557600000
        End Select
        ' Indexes 0 and 1 are factors below 1, so dividing by them enlarges the value. For
        ' example, 3 from index 0 to index 2 gives 3 × 1 ÷ 0.01 = 300.
        Select Case TimeFromCombo.SelectedIndex
            Case 0
                xy /= 0.01
            Case 1
                xy /= 0.1
            Case 2
                xy /= 1
            Case 3
                xy /= 12
            Case 4
                xy /= 365.25
            Case 5
                xy /= 52
            Case 6
                xy /= 4
            Case 7
                xy /= 8766
            Case 8
                xy /= 525960
            Case 9
                xy /= 31557600
            Case 10
                xy /= 31557600000
        End Select
        ' Written even when parsing failed, as in the other handlers; an unselected From list (-1)
        ' leaves the To-scaled value undivided.
        TimeOutput.Text = xy
    End Sub

    ''' <summary>
    ''' The same time computation, fired when the From list changes.
    ''' </summary>
    Private Sub TimeFromCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TimeFromCombo.SelectedIndexChanged
        On Error Resume Next
        Dim xy As Object = CDbl(TimeInput.Text)
        Select Case TimeToCombo.SelectedIndex
            Case 0
                xy *= 0.01
            Case 1
                xy *= 0.1
            Case 2
                xy *= 1
            Case 3
                xy *= 12
            Case 4
                xy *= 365.25
            Case 5
                xy *= 52
            Case 6
                xy *= 4
            Case 7
                xy *= 8766
            Case 8
                xy *= 525960
            Case 9
                xy *= 31557600
            Case 10
                xy *= 31557600000
        End Select
        Select Case TimeFromCombo.SelectedIndex
            Case 0
                xy /= 0.01
            Case 1
                xy /= 0.1
            Case 2
                xy /= 1
            Case 3
                xy /= 12
            Case 4
                xy /= 365.25
            Case 5
                xy /= 52
            Case 6
                xy /= 4
            Case 7
                xy /= 8766
            Case 8
                xy /= 525960
            Case 9
                xy /= 31557600
            Case 10
                xy /= 31557600000
        End Select
        TimeOutput.Text = xy
    End Sub

    ''' <summary>
    ''' The same time computation, fired when the typed value changes. All three time handlers must
    ''' keep identical tables.
    ''' </summary>
    Private Sub TimeInput_TextChanged(sender As Object, e As EventArgs) Handles TimeInput.TextChanged
        On Error Resume Next
        Dim xy As Object = CDbl(TimeInput.Text)
        Select Case TimeToCombo.SelectedIndex
            Case 0
                xy *= 0.01
            Case 1
                xy *= 0.1
            Case 2
                xy *= 1
            Case 3
                xy *= 12
            Case 4
                xy *= 365.25
            Case 5
                xy *= 52
            Case 6
                xy *= 4
            Case 7
                xy *= 8766
            Case 8
                xy *= 525960
            Case 9
                xy *= 31557600
            Case 10
                xy *= 31557600000
        End Select
        Select Case TimeFromCombo.SelectedIndex
            Case 0
                xy /= 0.01
            Case 1
                xy /= 0.1
            Case 2
                xy /= 1
            Case 3
                xy /= 12
            Case 4
                xy /= 365.25
            Case 5
                xy /= 52
            Case 6
                xy /= 4
            Case 7
                xy /= 8766
            Case 8
                xy /= 525960
            Case 9
                xy /= 31557600
            Case 10
                xy /= 31557600000
        End Select
        TimeOutput.Text = xy
    End Sub
    '计算机容量转换
    Private Sub CapacityInput_TextChanged(sender As Object, e As EventArgs) Handles CapacityInput.TextChanged
        ' Capacity converts through bytes: the From factor is applied first by multiplication,
        ' then the To factor by division. Each factor is 1024 times the one before it. For
        ' example, 3 from index 2 (1048576) to index 1 (1024) gives 3 × 1048576 ÷ 1024 = 3072.
        On Error Resume Next
        Dim xy As Object = CDbl(CapacityInput.Text)
        Select Case CapacityFromCombo.SelectedIndex
            Case 0
                xy *= 1
            Case 1
                xy *= 1024
            Case 2
                xy *= 1024 * 1024
            Case 3
                ' 1024 × 1024 × 1024 = 1073741824 still fits in a 32-bit Integer, so this constant
                ' expression compiles without overflow.
                xy *= 1024 * 1024 * 1024
            Case 4
                ' 1099511627776 is 1024 to the fourth power, written as a Long literal. The
                ' Integer product 1024 × 1024 × 1024 × 1024 would exceed the Integer range and
                ' would not compile as a constant.
                xy *= 1099511627776
        End Select
        ' Uses the same factors as the From table, so equal indexes on both sides return the input
        ' unchanged. An index of -1 skips its step.
        Select Case CapacityToCombo.SelectedIndex
            Case 0
                xy /= 1
            Case 1
                xy /= 1024
            Case 2
                xy /= 1024 * 1024
            Case 3
                xy /= 1024 * 1024 * 1024
            Case 4
                xy /= 1099511627776
        End Select
        ' Like the other tabs, the Double result is turned into text in the current culture's
        ' number format.
        CapacityOutput.Text = xy
    End Sub

    ''' <summary>
    ''' Repeats the capacity computation when the From list changes. Its two tables must match the
    ''' other two capacity handlers.
    ''' </summary>
    Private Sub CapacityFromCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CapacityFromCombo.SelectedIndexChanged
        On Error Resume Next
        Dim xy As Object = CDbl(CapacityInput.Text)
        Select Case CapacityFromCombo.SelectedIndex
            Case 0
                xy *= 1
            Case 1
                xy *= 1024
            Case 2
                xy *= 1024 * 1024
            Case 3
                xy *= 1024 * 1024 * 1024
            Case 4
                xy *= 1099511627776
        End Select
        Select Case CapacityToCombo.SelectedIndex
            Case 0
                xy /= 1
            Case 1
                xy /= 1024
            Case 2
                xy /= 1024 * 1024
            Case 3
                xy /= 1024 * 1024 * 1024
            Case 4
                xy /= 1099511627776
        End Select
        CapacityOutput.Text = xy
    End Sub

    ''' <summary>
    ''' The same capacity computation, fired when the To list changes.
    ''' </summary>
    Private Sub CapacityToCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CapacityToCombo.SelectedIndexChanged
        On Error Resume Next
        Dim xy As Object = CDbl(CapacityInput.Text)
        Select Case CapacityFromCombo.SelectedIndex
            Case 0
                xy *= 1
            Case 1
                xy *= 1024
            Case 2
                xy *= 1024 * 1024
            Case 3
                xy *= 1024 * 1024 * 1024
            Case 4
                xy *= 1099511627776
        End Select
        Select Case CapacityToCombo.SelectedIndex
            Case 0
                xy /= 1
            Case 1
                xy /= 1024
            Case 2
                xy /= 1024 * 1024
            Case 3
                xy /= 1024 * 1024 * 1024
            Case 4
                xy /= 1099511627776
        End Select
        CapacityOutput.Text = xy
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' The top 80 client pixels become glass. The tab control starts at y = 84, just below that
    ''' band, which Form4_Paint paints.
    ''' </summary>
    Private pMargins As New Margins With {.Top = 80}
    ''' <summary>
    ''' Enables glass over the top band only when the OS major version is 6 or higher and
    ''' composition is reported as on. In every other case the three ThemedLabel controls are made
    ''' visible instead; both fallback branches do exactly the same.
    ''' </summary>
    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim bResult As Boolean = False
        ' The version test comes first, so DwmIsCompositionEnabled is only called on major version
        ' 6 or higher.
        If Environment.OSVersion.Version.Major >= 6 Then ' Windows Vista or higher
            ' bResult starts False and is read after this call, so the fallback branch runs unless
            ' the call sets it to True.
            DwmIsCompositionEnabled(bResult)
            If (bResult) Then
                ' pMargins sets only Top to 80, which is the band Form4_Paint fills black.
                DwmManager.EnableGlassFrame(Me, pMargins)
            Else
                ThemedLabel1.Visible = True
                ThemedLabel2.Visible = True
                ThemedLabel3.Visible = True
            End If
        Else
            ' Same fallback as the no-composition branch above, so the labels appear whenever
            ' glass is not enabled here.
            ThemedLabel1.Visible = True
            ThemedLabel2.Visible = True
            ThemedLabel3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every repaint and repeats Load's version and composition test, so the black band is
    ''' drawn only while composition reports as enabled.
    ''' </summary>
    Private Sub Form4_Paint(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles Me.Paint
        Dim bResult As Boolean = False
        If Environment.OSVersion.Version.Major >= 6 Then ' Windows Vista or higher
            DwmIsCompositionEnabled(bResult)
            If (bResult) Then
                ' Under DWM glass, black pixels show as transparent glass. Without this fill the
                ' normal form background would cover the glass band.
                e.Graphics.FillRectangle(Brushes.Black, New Rectangle(0, 0, Me.Width, pMargins.Top))
            End If
        End If
    End Sub

End Class
