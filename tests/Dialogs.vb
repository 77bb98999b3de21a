Imports System.Reflection

''' <summary>
''' Answers the modal windows that open while a test acts, so no test waits on one. Each answer goes
''' to the next window that opens: a DialogResult closes it with that result, a String is the file
''' name typed into a file dialog, an Action(Of Form) works the window itself. A window with no
''' answer left is closed with Cancel. A window is answered again when it is back on top after
''' another one closed.
''' </summary>
Public Module Dialogs

    Public Function Answer(ByVal act As Action, ByVal ParamArray answers() As Object) As List(Of String)
        Dim pending As New Queue(Of Object)(answers)
        Dim lastTop As Form = Nothing
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 30}
        AddHandler timer.Tick,
            Sub()
                Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                If top Is lastTop Then Return
                lastTop = top
                If top Is Nothing Then Return
                Dim field As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If field IsNot Nothing Then messages.Add(CStr(field.GetValue(top)))
                Dim reply As Object = If(pending.Count > 0, pending.Dequeue(), DialogResult.Cancel)
                If TypeOf reply Is DialogResult Then
                    top.DialogResult = CType(reply, DialogResult)
                ElseIf TypeOf reply Is String Then
                    Later(Sub()
                              Dim boxes As List(Of Control) = AllControls(top)
                              boxes.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = CStr(reply)
                              boxes.OfType(Of Button)().First(Function(b) b.Text.Contains("Open") OrElse b.Text.Contains("Save")).PerformClick()
                          End Sub)
                Else
                    Later(Sub() CType(reply, Action(Of Form))(top))
                End If
            End Sub
        timer.Start()
        Try
            act()
            Pump(Function() pending.Count = 0)
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function

    ''' <summary>
    ''' Runs work from a timer of its own, so that the windows it opens are answered by the next tick
    ''' (a timer does not tick while its own handler runs), in the same context as the test: there
    ''' the default form instances are the test's own.
    ''' </summary>
    Private Sub Later(ByVal work As Action)
        Dim once As New Timer With {.Interval = 1}
        AddHandler once.Tick, Sub()
                                  once.Dispose()
                                  work()
                              End Sub
        once.Start()
    End Sub

    ''' <summary>Runs the message loop until the condition holds, 60 seconds at most.</summary>
    Public Sub Pump(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(60)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Clicks the control at the point as the mouse does: its window gets the move, button
    ''' down and button up messages.</summary>
    Public Sub Click(ByVal control As Control, ByVal point As Point)
        Dim wndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each code As Integer In {&H200, &H201, &H202}
            wndProc.Invoke(control, {Message.Create(control.Handle, code, New IntPtr(If(code = &H201, 1, 0)), New IntPtr((point.Y << 16) Or point.X))})
        Next
    End Sub

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function
End Module
