' Lists the network adapters held by the shared myAdapters object in a four-column ListView and
' lets the user pick one. On load the form subscribes to OnRefreshAdapters and builds the list.
' Refresh asks myAdapters to reload, and the resulting event clears and rebuilds the view.
' Choosing Select passes the row index to SelectAdapter, which relies on the rows being added in
' Connections order. The handler is removed when the form closes, so a closed form is no longer
' called back.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Timers
Imports System.Math
Imports System.ComponentModel
Imports System.Windows.Forms.Control
Imports System.Net.Sockets

Public Class frmAdapter
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        SetStyle(ControlStyles.DoubleBuffer, True)  'this and the next 3
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)  'reduce flicker on resize
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.UserPaint, True)

    End Sub

#End Region

    Private Sub frmAdapter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The subscription is made before the first build, so any later reload redraws this list.
        AddHandler myAdapters.OnRefreshAdapters, AddressOf doRefresh

        buildList()

    End Sub

    Private Sub frmAdapter_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler myAdapters.OnRefreshAdapters, AddressOf doRefresh
    End Sub

    Private Sub buildList()

        Dim myNA As NetAddp.NetworkAdapter

        ' Widths are derived from a quarter of the view. For a 400-pixel list, the quarter is 100,
        ' giving columns of 140, 120, 70 and 70, which sum to the full 400.
        Dim columnWidth As Integer = CInt(lstAdapters.Width / 4)

        lstAdapters.Columns.Add("Network Adapter", (columnWidth + 40), HorizontalAlignment.Left)
        lstAdapters.Columns.Add("Connection Name", (columnWidth + 20), HorizontalAlignment.Left)
        lstAdapters.Columns.Add("IP Address", (columnWidth - 30), HorizontalAlignment.Left)
        lstAdapters.Columns.Add("Current MAC", (columnWidth - 30), HorizontalAlignment.Left)

        For Each myNA In myAdapters.Connections
            ' The row text comes from ShortName, and the sub-items fill the other three columns in
            ' the order the columns were added.
            Dim newConnection As New ListViewItem(myNA.ShortName)
            Dim subConnName As New ListViewItem.ListViewSubItem(newConnection, myNA.ConnectionName)
            Dim subIP As New ListViewItem.ListViewSubItem(newConnection, myNA.IP)
            Dim subMAC As New ListViewItem.ListViewSubItem(newConnection, myNA.CurrentMAC)

            newConnection.SubItems.Add(subConnName)
            newConnection.SubItems.Add(subIP)
            newConnection.SubItems.Add(subMAC)

            lstAdapters.Items.Add(newConnection)
        Next myNA
        ' Rows are added in Connections order; no row is selected where SelectedIndex is no row there,
        ' as in an empty adapter list.
        If myAdapters.SelectedIndex < lstAdapters.Items.Count Then lstAdapters.Items.Item(myAdapters.SelectedIndex).Selected = True

    End Sub

    Private Sub cmdGUISelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGUISelect.Click

        cmdSelect.PerformClick()

    End Sub

    Private Sub cmdGUICancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGUICancel.Click

        cmdCancel.PerformClick()

    End Sub


    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click

        ' The list is not rebuilt here directly; the rebuild happens when myAdapters raises
        ' OnRefreshAdapters.
        myAdapters.ReloadAdapters(True)

    End Sub

    Private Sub doRefresh()

        ' Clear removes the columns as well as the rows, which is why buildList adds the columns
        ' again every time.
        lstAdapters.Clear()

        buildList()

    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        ' If no row is selected, this stays 0, so the first row's index is what gets passed.
        Dim selectedItem As Integer

        ' Only the first selected row counts, and its Index matches its position in Connections.
        For Each itm As ListViewItem In lstAdapters.Items
            If itm.Selected = True Then
                selectedItem = itm.Index
                Exit For
            End If
        Next itm

        myAdapters.SelectAdapter(selectedItem)
    End Sub

    Private Sub lstAdapters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAdapters.DoubleClick
        ' A double-click acts the same as pressing Select.
        cmdSelect.PerformClick()
    End Sub
End Class
