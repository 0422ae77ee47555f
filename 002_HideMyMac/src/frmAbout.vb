' About dialog that shows the product name, version and a trial or license key, and hides the main
' window while it is open. Load records whether the main window was visible in oldState, and
' Closing reads that flag to show it again only if it was. Paint draws a scaled separator line
' with a translucent shadow one unit lower and to the right. The OK button, close button and
' title-bar close box all go through Close, so Closing always restores the main window.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports xcore.core
Public Class frmAbout
    Dim oldState As Boolean = False
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call adjustforDPI(Me, 0, 0)

        ' Setting TopMost on and then off brings the form to the front without leaving it pinned
        ' above other windows.
        TopMost = True
        TopMost = False

        BackgroundImage = frmBackground(Width, Height)

        If myAPI.DemoMode = True Then
            lblLisc.Text = "Trial Key: " + myAPI.ProductKey
        Else
            lblLisc.Text = "License Code: " + myAPI.ProductKey
        End If

        lblVer.Text = Application.ProductName & " " & Application.ProductVersion
        myTitleBar.Text = "About " & Application.ProductName
        ' This must be read before the next line hides the window, or oldState would always be
        ' False.
        oldState = AppContext.MainForm.Visible
        AppContext.MainForm.Visible = False
    End Sub
    Private Sub frmAbout_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If oldState Then AppContext.MainForm.Show()
    End Sub

    Private Sub frmAbout_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Design coordinates are multiplied by scaleX and scaleY, so at a scale of 2 the line
            ' runs from x 194 to 702.
            e.Graphics.DrawLine(Pens.DarkGray, CInt(97 * scaleX), CInt(94 * scaleY), CInt(351 * scaleX), CInt(94 * scaleY))
            Using shadow As New Pen(Color.FromArgb(128, 0, 0, 0), 1)
                e.Graphics.DrawLine(shadow, CInt(98 * scaleX), CInt(95 * scaleY), CInt(352 * scaleX), CInt(95 * scaleY))
            End Using
        Catch
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim launch As String = "http://www.vendor.example/"
        Try
            Diagnostics.Process.Start(launch)
        Catch
        End Try
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub
    Private Sub OnCloseBoxClicked() Handles myTitleBar.OnCloseBoxClicked
        Close()
    End Sub

End Class
