' A borderless dialog with a painted background and black frame; its button reloads the network
' adapters and exits the whole application when none are found, otherwise switching the
' application context to a new main form.
#Region " Imports "


Imports fsButton
Imports System.Drawing.Drawing2D

#End Region

Public Class frmEnableError
#Region " Load & Paint "

    Private Sub frmEnableError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gui.adjustforDPI(Me, 0, 0)
        ' Setting TopMost on then off brings the form to the front without leaving it pinned above
        ' other windows.
        Me.TopMost = True
        Me.TopMost = False
        Me.BackgroundImage = gui.frmBackground(Me.Width, Me.Height)

    End Sub

    Private Sub frmEnableError_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            Using border As New Pen(Color.Black, 2)
                e.Graphics.DrawRectangle(border, 0, 1, Me.Width, Me.Height - 1)
            End Using
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Catch
        End Try
    End Sub

#End Region

#Region " Control Events "

    Private Sub cmdGUISelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGUISelect.Click

        myAdapters.ReloadAdapters(False)

        ' End stops the process at once, with no further form events.
        If myAdapters.Connections.Count = 0 Then
            End
        End If

        xcore.core.AppContext.SwitchTo(New frmMain, False)


    End Sub

    Private Sub myTitleBar_OnCloseBoxClicked() Handles myTitleBar.OnCloseBoxClicked
        Me.Close()
    End Sub

#End Region

    Private Sub frmEnableError_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The background is rebuilt at the new size so it keeps filling the form.
        Me.BackgroundImage = gui.frmBackground(Me.Width, Me.Height)
    End Sub
End Class
