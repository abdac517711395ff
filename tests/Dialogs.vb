' Test helper: answers the program's message boxes while a job runs, so the job goes through its own dialogs.
' Each box takes the next queued answer (Yes when none is left); its title is kept in Titles. A form named in
' OnShown gets its action once its own dialog loop runs: when it has been the only form up for a few ticks.
Module Dialogs
    Public Titles As New List(Of String)
    Public Answers As New Queue(Of DialogResult)
    Public OnShown As New Dictionary(Of String, Action(Of Form))
    Public CloseOnSight As New List(Of String)
    Public FileToPick As String
    Private WithEvents Pump As Timer
    Private quietTicks As Integer

    Sub StartAnswering(ParamArray replies() As DialogResult)
        Titles.Clear() : Answers.Clear() : OnShown.Clear() : CloseOnSight.Clear()
        For Each r In replies
            Answers.Enqueue(r)
        Next
        If Pump Is Nothing Then Pump = New Timer With {.Interval = 100}
        Pump.Start()
    End Sub

    ' The program's own form instances (My.Forms), the ones its menu shows.
    ReadOnly Property Screens As Global.SLLOT7.My.MyProject.MyForms
        Get
            Return Global.SLLOT7.My.MyProject.Forms
        End Get
    End Property

    ' Raises a control's mouse or key event as the user's input does.
    Sub Raise(target As Control, inputEvent As String, args As EventArgs)
        GetType(Control).GetMethod("On" & inputEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic,
                                   Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Function Mouse(button As MouseButtons, Optional delta As Integer = 0) As MouseEventArgs
        Return New MouseEventArgs(button, 1, 5, 5, delta)
    End Function

    ' Shows a screen as its menu item does and runs the action once the screen's dialog loop runs.
    Sub ShowAndDo(screen As Form, action As Action)
        AddHandler screen.Shown, Sub() AfterShown(action)
        screen.ShowDialog()
    End Sub

    ' Runs the action from the dialog loop: Mono raises Shown before that loop starts.
    Private Sub AfterShown(action As Action)
        Dim once As New Timer With {.Interval = 10}
        AddHandler once.Tick, Sub()
                                  once.Dispose()
                                  action()
                              End Sub
        once.Start()
    End Sub

    Private Sub Pump_Tick(sender As Object, e As EventArgs) Handles Pump.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Titles.Add(f.Text)
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
                Return
            End If
            If f.GetType().Name = "DialogForm" Then ' Mono's file dialog: type the file name, press Open (Cancel for none)
                ' Its file view makes thumbnails on a thread that waits for this one while it holds a lock that closing
                ' the dialog takes too: stop that thread first, and press on a later tick.
                Dim hidden = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
                Dim view = f.Controls.OfType(Of ListView)().Single()
                Dim maker = view.GetType().GetField("thumbCreator", hidden).GetValue(view)
                Dim stopped = maker?.GetType().GetField("stopped", hidden)
                If stopped IsNot Nothing AndAlso Not stopped.GetValue(maker) Then stopped.SetValue(maker, True) : Return
                If FileToPick Is Nothing Then CType(f.CancelButton, Button).PerformClick() : Return
                f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileToPick
                CType(f.AcceptButton, Button).PerformClick()
                Return
            End If
            If CloseOnSight.Contains(f.Name) Then
                Titles.Add(f.Name)
                f.Close()
                Return
            End If
            Dim act As Action(Of Form) = Nothing
            If OnShown.TryGetValue(f.Name, act) Then
                quietTicks = If(Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible).Count() = 1, quietTicks + 1, 0)
                If quietTicks >= 3 Then
                    OnShown.Remove(f.Name)
                    quietTicks = 0
                    AfterShown(Sub() act(f))
                End If
            End If
        Next
    End Sub
End Module
