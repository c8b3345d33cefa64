<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Raises the forms' events as Windows Forms does, closes the message box that a refused value opens, and starts the program.
''' </summary>
Module FormEvents

    ''' <summary>Calls a control's protected On… method, which raises the event to the form's handlers.</summary>
    Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Runs the action; every message box it opens is closed and read as "caption:text".</summary>
    Function MessageBoxesOf(ByVal action As Action) As List(Of String)
        Dim boxes As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal Then
                                       boxes.Add(f.Text & ":" & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            t.Dispose()
        End Try
        Return boxes
    End Function

    ''' <summary>Starts the program through its own entry point; onTick runs on each timer tick of its message loop, with the tick's number.</summary>
    Sub RunProgram(ByVal onTick As Action(Of Integer))
        Dim ticks As Integer = 0
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ticks += 1
                               onTick(ticks)
                           End Sub
        t.Start()
        Try
            GetType(frmBase).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Finally
            t.Dispose()
        End Try
    End Sub
End Module
