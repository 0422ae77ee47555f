''' <summary>
''' Shows the network adapter that myAdapters has selected and lets the user pick another through
''' the adapter dialog. On load it scales itself to the display's DPI and then paints its background
''' at the scaled size. After the dialog closes, it rewrites the adapter label.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        adjustforDPI(Me, 0, 0)
        ' The gradient is drawn after adjustforDPI so it matches the scaled width and height.
        Me.BackgroundImage = frmBackground(Me.Width, Me.Height)
        showAdapter()
    End Sub

    ' Shows the adapter that myAdapters has selected, where there is one.
    Private Sub showAdapter()
        ' With no adapters, indexing Connections would fail, so the label keeps its designer text.
        If myAdapters.Connections.Count = 0 Then Return
        Dim a As NetAddp.NetworkAdapter = myAdapters.Connections(myAdapters.SelectedIndex)
        lblAdapter.Text = a.ShortName & vbCrLf & a.ConnectionName & vbCrLf & a.IP & vbCrLf & a.CurrentMAC
    End Sub

    Private Sub cmdAdapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdapter.Click
        Using dialog As New frmAdapter
            dialog.ShowDialog(Me)
        End Using
        ' This runs whichever way the dialog closed, so a kept selection is simply written again.
        showAdapter()
    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        Call New frmAbout().Show()
    End Sub

    Private Sub myTitleBar_OnCloseBoxClicked() Handles myTitleBar.OnCloseBoxClicked
        Me.Close()
    End Sub

End Class
