''' <summary>
''' Tests the main window and the windows it opens, each started through StartAs behind the licence
''' check. Expected texts are built from myAdapters by the same layout the forms use. Modal dialogs
''' are driven by WhileModal's timer, which records what the dialog showed and which button closed
''' it.
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Builds the four lines that showAdapter writes into lblAdapter, so each expectation follows
    ''' the same layout.
    ''' </summary>
    Private Shared Function Shown(ByVal a As NetAddp.NetworkAdapter) As String
        Return a.ShortName & vbCrLf & a.ConnectionName & vbCrLf & a.IP & vbCrLf & a.CurrentMAC
    End Function

    ''' <summary>
    ''' Joins a row's subitems with line breaks, so a row equals Shown when its columns are adapter
    ''' name, connection, IP and MAC.
    ''' </summary>
    Private Shared Function Row(ByVal item As ListViewItem) As String
        Return String.Join(vbCrLf, item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
    End Function

    <Fact>
    Sub MainWindowShowsTheSelectedAdapter()
        Dim main As frmMain = StartAs(ApplicationState.MAIN_APP)
        Assert.Equal(Shown(myAdapters.Connections(myAdapters.SelectedIndex)), main.lblAdapter.Text)
    End Sub

    <Fact>
    Sub ChooseAdapterSelectsTheRowAndCancelOrCloseBoxKeepTheSelection()
        Dim main As frmMain = StartAs(ApplicationState.MAIN_APP)
        Dim last = myAdapters.Connections.Count - 1
        ' Opens the picker modally through cmdAdapter and records every row and the row selected
        ' on opening. It then selects only row pick, presses a button and returns the record
        ' followed by the dialog's result.
        Dim choose = Function(pick As Integer, press As Action(Of frmAdapter)) WhileModal(
            Sub() main.cmdAdapter.PerformClick(),
            Function(dialog)
                Dim picker = DirectCast(dialog, frmAdapter)
                ' SelectedIndices(0) throws when nothing is selected, so this also requires the
                ' picker to open with a row selected.
                Dim seen = String.Join("|", picker.lstAdapters.Items.Cast(Of ListViewItem).Select(AddressOf Row)) &
                    "|selected " & picker.lstAdapters.SelectedIndices(0)
                For Each item As ListViewItem In picker.lstAdapters.Items
                    ' Every row is set in turn, so exactly one row, pick, ends up selected.
                    item.Selected = (item.Index = pick)
                Next
                press(picker)
                Return seen & "|" & picker.DialogResult.ToString()
            End Function)

        ' The picker first opens on row 0. Picking the last row and pressing select gives OK and
        ' must move both the selection and the label.
        Assert.Equal(String.Join("|", myAdapters.Connections.Select(AddressOf Shown)) & "|selected 0|OK",
                     choose(last, Sub(p) p.cmdGUISelect.PerformClick()))
        Assert.Equal(last, myAdapters.SelectedIndex)
        Assert.Equal(Shown(myAdapters.Connections(last)), main.lblAdapter.Text)

        ' On reopening, the last row must be selected, and Cancel must give a Cancel result.
        Assert.EndsWith("|selected " & last & "|Cancel", choose(0, Sub(p) p.cmdGUICancel.PerformClick()))
        ' The close box result is not checked, only that the selection survives it.
        choose(0, Sub(p) ClickCloseBox(p.myTitleBar))
        Assert.Equal(last, myAdapters.SelectedIndex)
        Assert.Equal(Shown(myAdapters.Connections(last)), main.lblAdapter.Text)
    End Sub

    <Fact>
    Sub RefreshRebuildsTheListOnceWithItsFourColumns()
        Dim main As frmMain = StartAs(ApplicationState.MAIN_APP)
        WhileModal(Sub() main.cmdAdapter.PerformClick(), Function(dialog)
                                                             dialog.Close()
                                                             Return ""
                                                         End Function)
        Dim picker As New frmAdapter
        picker.Show()
        ' Clearing the items first makes the rows compared below come only from Refresh, and rows
        ' added twice would fail the equality.
        picker.lstAdapters.Items.Clear()
        picker.cmdRefresh.PerformClick()
        Assert.Equal({"Network Adapter", "Connection Name", "IP Address", "Current MAC"},
                     picker.lstAdapters.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        Assert.Equal(myAdapters.Connections.Select(AddressOf Shown), picker.lstAdapters.Items.Cast(Of ListViewItem).Select(AddressOf Row))
        Assert.Equal(myAdapters.SelectedIndex, picker.lstAdapters.SelectedIndices(0))

        picker.Close()
        Dim thrown As Exception = Nothing
        ' Errors raised inside form event handlers go to Application.ThreadException, so they are
        ' recorded here rather than lost.
        Dim record As Threading.ThreadExceptionEventHandler = Sub(s, ev) thrown = ev.Exception
        AddHandler Application.ThreadException, record
        ' Count is one past the last index, so the picker must open without error and with no row
        ' selected.
        myAdapters.SelectAdapter(myAdapters.Connections.Count)
        picker = New frmAdapter
        picker.Show()
        RemoveHandler Application.ThreadException, record
        Assert.Null(thrown)
        Assert.Empty(picker.lstAdapters.SelectedIndices)
    End Sub

    <Fact>
    Sub AboutBoxShowsTheLicenceAndHidesTheMainWindowWhileItShows()
        Dim main As frmMain = StartAs(ApplicationState.MAIN_APP)
        main.cmdAbout.PerformClick()
        Dim about = OpenForm(Of frmAbout)()
        Assert.False(main.Visible)
        Assert.Equal("Trial Key: " & myAPI.ProductKey, about.lblLisc.Text)
        Assert.Equal("Hide My MAC Address 1.0.0", about.lblVer.Text)
        Assert.Equal("About Hide My MAC Address", about.myTitleBar.Text)
        ' Raises the link click as the mouse would; the test only requires that it doesn't throw.
        Raise(about.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.LinkLabel1.Links(0)))
        about.cmdOk.PerformClick()
        Assert.True(about.IsDisposed)
        Assert.True(main.Visible)

        main.cmdAbout.PerformClick()
        OpenForm(Of frmAbout)().cmdClose.PerformClick()
        Assert.Null(OpenForm(Of frmAbout)())
        Assert.True(main.Visible)

        ' With main already hidden, closing the about box through its title bar must not show main
        ' again.
        main.Hide()
        Call New frmAbout().Show()
        ClickCloseBox(OpenForm(Of frmAbout)().myTitleBar)
        Assert.Null(OpenForm(Of frmAbout)())
        Assert.False(main.Visible)
    End Sub

    <Fact>
    Sub AdapterErrorScreenOpensTheMainWindowWhenAnAdapterIsFound()
        ' The error screen is made directly because FirstForm returns it only when there are no
        ' adapters.
        Dim screen As frmEnableError = StartAs(ApplicationState.MAIN_APP, Function() New frmEnableError)
        Assert.StartsWith("From the Start Menu select Programs > Hide My MAC Address > Adapter Restore.", screen.Label9.Text)
        ' With adapters present, select must dispose the error screen and make a visible frmMain
        ' the main form.
        screen.cmdGUISelect.PerformClick()
        Assert.True(screen.IsDisposed)
        Assert.IsType(Of frmMain)(xcore.core.AppContext.MainForm)
        Assert.True(xcore.core.AppContext.MainForm.Visible)
    End Sub
End Class
