''' <summary>
''' Shows a DPI-scaled window with an error icon, whose button reloads the adapters, then either
''' ends the program or switches to the main form.
''' </summary>
Public Class frmEnableError
    Private Sub frmEnableError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call adjustforDPI(Me, 0, 0)
        ' Toggling TopMost brings the window to the front once without pinning it above other
        ' windows.
        Me.TopMost = True : Me.TopMost = False
        Me.BackgroundImage = frmBackground(Me.Width, Me.Height)
    End Sub
    Private Sub frmEnableError_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawImage(globals.Resources.GetImage("error"), New Point(CInt(3 * scaleX), CInt(7 * scaleY)))
    End Sub

    Private Sub cmdGUISelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGUISelect.Click
        myAdapters.ReloadAdapters(False)
        ' End stops the whole application at once when no connections remain.
        If myAdapters.Connections.Count = 0 Then End
        AppContext.SwitchTo(New frmMain, False)
    End Sub

End Class
