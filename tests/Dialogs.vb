' Test helper: answers the program's message boxes while a job runs, so the job goes through its own dialogs.
' Each box takes the next queued answer (Yes when none is left); its title is kept in Titles. A form named in
' OnShown, first seen while it loads, gets its action once it is shown.
Module Dialogs
    Public Titles As New List(Of String)
    Public Answers As New Queue(Of DialogResult)
    Public OnShown As New Dictionary(Of String, Action(Of Form))
    Private WithEvents Pump As Timer

    Sub StartAnswering(ParamArray replies() As DialogResult)
        Titles.Clear() : Answers.Clear() : OnShown.Clear()
        For Each r In replies
            Answers.Enqueue(r)
        Next
        If Pump Is Nothing Then Pump = New Timer With {.Interval = 100}
        Pump.Start()
    End Sub

    ' Shows a screen as its menu item does and runs the action once the screen's dialog loop runs.
    Sub ShowAndDo(screen As Form, action As Action)
        AddHandler screen.Shown, Sub() screen.BeginInvoke(action)
        screen.ShowDialog()
    End Sub

    Private Sub Pump_Tick(sender As Object, e As EventArgs) Handles Pump.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Titles.Add(f.Text)
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
                Return
            End If
            Dim act As Action(Of Form) = Nothing
            If OnShown.TryGetValue(f.Name, act) Then
                OnShown.Remove(f.Name)
                AddHandler f.Shown, Sub() f.BeginInvoke(act, f)
            End If
        Next
    End Sub
End Module
