''' <summary>
''' Shows an About dialog with the product name and version and the license or trial key from myAPI.
''' It also paints the icon and a divider line with a soft shadow, with each coordinate scaled by
''' scaleX and scaleY. Both visible buttons end up closing the form.
''' </summary>
Public Class frmAbout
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
        ' UserPaint is what lets frmAbout_Paint draw on top of the background image.
        SetStyle(ControlStyles.UserPaint, True)

    End Sub

#End Region

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'setup the correct form size for the user's display resolution
        adjustforDPI(Me, 0, 0)

        ' Turning TopMost on and then off brings the dialog to the front without keeping it pinned
        ' above other windows.
        Me.TopMost = True
        Me.TopMost = False

        ' This has to run after adjustforDPI so that the background is built at the final form
        ' size.
        Me.BackgroundImage = frmBackground(Me.Width, Me.Height)

        If myAPI.DemoMode Then
            lblLisc.Text = "Trial Key: " & myAPI.ProductKey
        Else
            lblLisc.Text = "License Code: " & myAPI.ProductKey
        End If

        lblVer.Text = Application.ProductName & " " & Application.ProductVersion

    End Sub

    Private Sub frmAbout_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        ' Any drawing failure, such as a missing "icon" resource, is swallowed so that painting
        ' never throws.
        Try
            e.Graphics.DrawImage(globals.Resources.GetImage("icon"), New Point(CInt(3 * scaleX), CInt(7 * scaleY)))

            ' With a scaleX of 1.25, the start x of 122 becomes 152.5, and CInt rounds that to the
            ' even value 152.
            e.Graphics.DrawLine(Pens.DarkGray, CInt(122 * scaleX), CInt(75 * scaleY), CInt(361 * scaleX), CInt(75 * scaleY))

            Using shadow As New Pen(Color.FromArgb(128, 0, 0, 0), 1)
                ' A 50% transparent black line, offset one unit right and down, gives the divider
                ' its shadow.
                e.Graphics.DrawLine(shadow, CInt(123 * scaleX), CInt(76 * scaleY), CInt(362 * scaleX), CInt(76 * scaleY))
            End Using

        Catch
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim url As String
        url = "http://www.vendor.example/"

        Try
            ' If no program can open the link, the error is ignored.
            Process.Start(url)
        Catch
        End Try

    End Sub

    Private Sub cmdGUIOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGUIOk.Click

        ' Forwarding to cmdClose keeps the closing logic in one handler.
        cmdClose.PerformClick()

    End Sub

End Class
