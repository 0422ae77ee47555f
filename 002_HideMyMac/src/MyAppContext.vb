''' <summary>
''' Swaps the application's main form: the new form becomes MainForm before the old one closes, so
''' closing it doesn't end the application; forceVis also restores the new window.
''' </summary>
Public Class MyAppContext
    Inherits Windows.Forms.ApplicationContext

    Sub SwitchTo(ByVal NewForm As Form, Optional ByVal forceVis As Boolean = False)
        Dim OldForm = Me.MainForm
        Me.MainForm = NewForm
        OldForm.Visible = False
        NewForm.Show()
        OldForm.Close()
        If forceVis Then
            MainForm.Visible = True
            MainForm.WindowState = FormWindowState.Normal
        End If

    End Sub

End Class
