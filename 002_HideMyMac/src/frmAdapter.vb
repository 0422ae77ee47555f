' Shows the network adapters held by myAdapters in a ListView, one row per adapter, and passes the
' index of the chosen row back through myAdapters.SelectAdapter. Loading the form subscribes
' doRefresh to OnRefreshAdapters, and closing it unsubscribes. The Refresh button asks myAdapters
' to reload, and the event that follows rebuilds the list. The form draws its own border, and each
' resize sets a new background image.
Imports System.Drawing.Drawing2D
Imports NetAddp

Public Class frmAdapter

    Sub New()
        InitializeComponent()
        ' These styles make the form draw itself, buffered, and redraw on every resize, so the
        ' Paint border and background stay in step with the size.
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.UserPaint, True)
    End Sub

    Private Sub frmAdapter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        AddHandler myAdapters.OnRefreshAdapters, AddressOf doRefresh
        buildList()

    End Sub

    Private Sub frmAdapter_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Without this the closed form would still be called on each adapter reload.
        RemoveHandler myAdapters.OnRefreshAdapters, AddressOf doRefresh
    End Sub

    Private Sub buildList()

        Dim adapter As NetworkAdapter

        Dim columnWidth As Integer

        ' Integer assignment rounds the quotient; a 400-pixel list gives 100, so the columns are
        ' 140, 120, 70 and 55 wide.
        columnWidth = lstAdapters.Width / 4

        lstAdapters.Columns.Add("Network Adapter", columnWidth + 40, HorizontalAlignment.Left)
        lstAdapters.Columns.Add("Connection Name", columnWidth + 20, HorizontalAlignment.Left)
        lstAdapters.Columns.Add("IP Address", columnWidth - 30, HorizontalAlignment.Left)
        lstAdapters.Columns.Add("Current MAC", columnWidth - 45, HorizontalAlignment.Left)

        For Each adapter In myAdapters.Connections

            Dim item As New ListViewItem(adapter.ShortName)
            Dim subConnName As New ListViewItem.ListViewSubItem(item, adapter.ConnectionName)
            Dim subIP As New ListViewItem.ListViewSubItem(item, adapter.IP)
            Dim submacaddr As New ListViewItem.ListViewSubItem(item, adapter.CurrentMAC)

            item.SubItems.Add(subConnName)
            item.SubItems.Add(subIP)
            item.SubItems.Add(submacaddr)

            lstAdapters.Items.Add(item)

        Next

        ' No row is selected where myAdapters.SelectedIndex is no row, as in an empty adapter list.
        If myAdapters.SelectedIndex < lstAdapters.Items.Count Then lstAdapters.Items.Item(myAdapters.SelectedIndex).Selected = True

    End Sub

    ''' <summary>
    ''' The visible buttons forward to cmdSelect and cmdCancel, so each kind of click runs the same
    ''' handlers.
    ''' </summary>
    Private Sub cmdGUISelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGUISelect.Click

        cmdSelect.PerformClick()

    End Sub

    Private Sub cmdGUICancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGUICancel.Click

        cmdCancel.PerformClick()

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

        myAdapters.ReloadAdapters(True)

    End Sub

    Private Sub doRefresh()

        ' Clear removes the columns as well as the rows, which is why buildList adds the columns
        ' again without doubling them.
        lstAdapters.Clear()

        buildList()

    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click

        Dim pos As Integer
        Dim item As ListViewItem

        ' The first selected row wins; with none selected pos stays 0 and index 0 is passed on.
        For Each item In lstAdapters.Items

            If item.Selected Then

                pos = item.Index

                Exit For

            End If

        Next

        myAdapters.SelectAdapter(pos)

    End Sub

    Private Sub lstAdapters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAdapters.DoubleClick

        cmdSelect.PerformClick()

    End Sub
    Private Sub frmAdapter_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            Using border As New Pen(Color.Black, 2)
                e.Graphics.DrawRectangle(border, 0, 1, Me.Width, Me.Height - 1)
            End Using
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Catch
        End Try
    End Sub
    Private Sub myTitleBar_OnCloseBoxClicked() Handles myTitleBar.OnCloseBoxClicked
        Me.Close()
    End Sub
    Private Sub frmAdapter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' frmBackground builds the image for the new size, so it is rebuilt on each resize.
        Me.BackgroundImage = frmBackground(Me.Width, Me.Height)
    End Sub
End Class
