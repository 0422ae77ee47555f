
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts the program's parts as Sub Main joins them, behind the licence check, and drives its windows.
Module Helpers
    ' Runs Startup, sets appState as a test's own try, and shows the window that Sub Main would run
    ' (or the one that makeFirst makes) as the main form.
    Function StartAs(ByVal state As ApplicationState, Optional ByVal makeFirst As Func(Of Form) = Nothing) As Form
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Startup()
        appState = state
        Dim first As Form = If(makeFirst, AddressOf FirstForm)()
        xcore.core.AppContext.MainForm = first
        first.Show()
        Application.DoEvents()
        Return first
    End Function

    Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().SingleOrDefault()
    End Function

    ' Runs action while a timer acts on the modal window that it opens; returns what the timer's act returned.
    Function WhileModal(ByVal action As Action, ByVal act As Func(Of Form, String)) As String
        Dim result As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim modal = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                               If modal Is Nothing Then Return
                               t.Stop()
                               result = act(modal)
                           End Sub
        t.Start()
        action()
        t.Dispose()
        Return result
    End Function

    ' Reads and closes the message box that action shows; returns its text, or Nothing when none showed.
    Function MessageShownBy(ByVal action As Action) As String
        Return WhileModal(action, Function(box)
                                      Dim text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                                      box.Close()
                                      Return text
                                  End Function)
    End Function

    ' Raises a control's event as the mouse does, through its protected On... method.
    Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Sub ClickCloseBox(ByVal titleBar As Control)
        titleBar.Controls.OfType(Of Button)().Single().PerformClick()
    End Sub
End Module
