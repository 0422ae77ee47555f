''' <summary>
''' Takes a typed licence key and asks myAPI whether it is accepted. An accepted key is saved, sets
''' appState to MAIN_APP and switches the program to a new main window. A refused key keeps this
''' window open and shows a message naming the status.
''' </summary>
Public Class key

    Private Sub key_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        adjustforDPI(Me, 0, 0)
        Me.BackgroundImage = frmBackground(Me.Width, Me.Height)
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' AuthorizeStauts takes no argument, so the typed key goes through ProductKey first.
        myAPI.ProductKey = txtKey.Text
        Dim result = myAPI.AuthorizeStauts()
        If result = AppAPI.AuthStatus.AUTHORIZED Then
            ' Only an accepted key is saved, so Startup finds it on the next run; a refused key
            ' leaves the stored one untouched.
            myAppSettings.setValue("key", myAPI.ProductKey)
            appState = ApplicationState.MAIN_APP
            xcore.core.AppContext.SwitchTo(New frmMain, True)
            Close()
        Else
            ' result.ToString() puts the status member's name in the message, for example FAILED.
            MsgBox("This license key was not accepted (" & result.ToString() & "). Please check the key and try again.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error - " & Application.ProductName)
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel and the close box both just close, and key_FormClosed then brings back the hidden
        ' main form.
        Close()
    End Sub

    Private Sub myTitleBar_OnCloseBoxClicked() Handles myTitleBar.OnCloseBoxClicked
        Close()
    End Sub

    ' The splash waits hidden as the main form while this window shows.
    Private Sub key_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        xcore.core.AppContext.MainForm.Show()
    End Sub

End Class
