' Helpers: answers the modal windows that an action opens, clicks labels, pumps messages.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Dialogs
    ''' <summary>
    ''' Runs the action; each modal window it opens is recorded (caption, message and control texts)
    ''' and answered with the next answer: the button whose text starts with it, or, where the window
    ''' has a text box, that text typed and OK pressed. With no answer left the window is closed.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ByVal ParamArray answers As String()) As List(Of String)
        Dim seen As New List(Of String)
        Dim pending As New Queue(Of String)(answers)
        Dim handled As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If open.Modal AndAlso open.Visible AndAlso handled.Add(open) Then
                        Dim controls As List(Of Control) = AllControls(open)
                        Dim message = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        seen.Add(open.Text & "|" & If(message Is Nothing, "", message.GetValue(open)) & "|" & String.Join("|", controls.Select(Function(c) c.Text)))
                        Dim answer As String = If(pending.Count > 0, pending.Dequeue(), Nothing)
                        Dim box As TextBoxBase = controls.OfType(Of TextBoxBase)().FirstOrDefault()
                        If answer IsNot Nothing AndAlso box IsNot Nothing Then box.Text = answer : answer = "OK"
                        Dim button As Button = controls.OfType(Of Button)().FirstOrDefault(Function(b) answer IsNot Nothing AndAlso b.Text.StartsWith(answer))
                        If button IsNot Nothing Then button.PerformClick() Else open.Close()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In parent.Controls
            all.Add(child)
            all.AddRange(AllControls(child))
        Next
        Return all
    End Function

    ''' <summary>Clicks a control as a user would, through its Click event.</summary>
    Public Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Handles window messages (timers, painting) for the given time.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Module
