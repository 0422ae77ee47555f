''' <summary>
''' Start-up licensing screen whose layout and text depend on the shared appState. Load scales the
''' form for DPI, picks the message for first run, must-register, running trial or expired trial,
''' and then builds the background bitmap at the final size for Paint to draw. The trial button
''' either requests a trial key from myAPI or continues an existing trial; both paths hand control
''' to frmMain through the shared application context. The unlock button opens the key window
''' instead. The caption label acts as a title bar for dragging this custom-drawn window.
''' </summary>
Public Class loader

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Together these styles make all drawing go through Paint into a double buffer, so the
        ' bitmap drawn there doesn't flicker and is redrawn on resize.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Built once in Load at the form's final size; Paint draws it unscaled at the origin, so it
    ''' must exist before the first Paint.
    ''' </summary>
    Dim background As Bitmap
    Private Sub cmdBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuy.Click
        ' Cleared so the browser window opened next isn't kept behind this form.
        TopMost = False
        Dim url As String = "http://www.vendor.example/order.shtml"
        ' If the link can't be opened, the error is swallowed and nothing else happens.
        Try
            System.Diagnostics.Process.Start(url)
        Catch
        End Try
    End Sub

    Private Sub cmdTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTrial.Click
        ' Disabling the button and letting DoEvents repaint it shows the click was taken and
        ' blocks a second click while the key request runs.
        cmdTrial.Enabled = False
        Application.DoEvents()
        ' Load sets this text only for FIRST_RUN, so any other caption means a trial is already
        ' running and the main form just opens.
        If cmdTrial.Text = "&Start Trial" Then
            Dim result = myAPI.GetTrialKey()
            Select Case result
                Case AppAPI.AuthStatus.AUTHORIZED
                    ' The granted key is saved under "key" before the main form takes over;
                    ' forceVis makes frmMain show visible and in normal state.
                    myAppSettings.setValue("key", myAPI.ProductKey)
                    myAPI.AuthorizeStauts()
                    appState = ApplicationState.MAIN_APP
                    xcore.core.AppContext.SwitchTo(New frmMain, True)
                Case AppAPI.AuthStatus.DEMO_EXPIRED, AppAPI.AuthStatus.FAILED_SERIAL
                    MsgBox("Unable to start trial period. Most likely this is because someone on this computer already obtained a trial key or has a register version of the software. If you believe this to be incorrect, please contact support.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error - " & Application.ProductName)
                ' These statuses leave this form open without any message.
                Case AppAPI.AuthStatus.FRAUD, AppAPI.AuthStatus.FAILED_HDD_KEY, AppAPI.AuthStatus.FAILED
            End Select
        Else
            appState = ApplicationState.MAIN_APP
            xcore.core.AppContext.SwitchTo(New frmMain())
        End If

    End Sub

    Private Sub cmdReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReg.Click
        Dim keyWindow = New key
        ' Hiding keeps this form alive rather than closing it while the key window is shown.
        Hide()
        keyWindow.Show()
    End Sub

    Private Sub loader_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Positions below are multiplied by scaleY; with a scale of 1.25, a top of 115 becomes
        ' 143.75, which is rounded to 144 when assigned.
        adjustforDPI(Me, 0, 0)
        ' Parenting to the caption label makes the close image sit on top of the caption image and
        ' be placed relative to it.
        picClose.Parent = lblCap
        lblCap.Image = frmCaption(Width)
        picClose.Image = Resources.GetImage("close")
        SetWindowText(Handle, "Hide My MAC Address")

        Select Case appState
            ' Without a running trial the time row is dropped: buttons move up to 115 and the form
            ' shrinks to 155, both scaled.
            Case ApplicationState.FIRST_RUN
                lblIntro.Text = "Welcome to Hide My MAC Address. This demo version has all the functionality of the full version. However, it is limited to a three day trial."
                lblTimeCap.Visible = False
                lblTime.Visible = False
                cmdBuy.Top = 115 * scaleY
                cmdReg.Top = 115 * scaleY
                cmdTrial.Top = 115 * scaleY
                Height = 155 * scaleY
                cmdTrial.Text = "&Start Trial"
            Case ApplicationState.MUST_REG
                lblIntro.Text = "We have detected this computer has been assigned a full version key. Please click 'Unlock' and enter your license key. "
                lblTimeCap.Visible = False
                lblTime.Visible = False
                cmdBuy.Top = 115 * scaleY
                cmdReg.Top = 115 * scaleY
                cmdTrial.Top = 115 * scaleY
                ' Only the unlock button stays usable in this state.
                cmdBuy.Enabled = False
                cmdTrial.Enabled = False
                Height = 155 * scaleY
            Case ApplicationState.SHOW_TIME
                lblIntro.Text = "We hope you are enjoying Hide My MAC Address. Be sure to visit our website to see our other privacy products, click buy now for details."
                lblTime.Text = myAPI.DemoTimeStr
            Case ApplicationState.EXPIRED
                lblIntro.Text = "Your trial period has expired. Anonymous browsing doesn’t have to stop here, click 'Buy Now' to order the full version of Hide My MAC Address."
                lblTime.Text = "TRIAL EXPIRED!"
                lblTime.ForeColor = Color.Red
                lblTime.Font = New Font(lblTime.Font, FontStyle.Bold)
                cmdTrial.Enabled = False

        End Select
        Select Case appState
            Case ApplicationState.EXPIRED, ApplicationState.MUST_REG
                cmdTrial.Enabled = False
            Case ApplicationState.FIRST_RUN
                cmdTrial.Text = "&Start Trial"
        End Select
        ' The background is built after the DPI adjustment and the shortening above, so it matches
        ' the size that Paint draws.
        background = frmBackground(Width, Height)

    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click

        Close()
    End Sub

    Private Sub picClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseEnter
        picClose.Image = Resources.GetImage("closeh")

    End Sub

    Private Sub picClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseLeave
        picClose.Image = Resources.GetImage("close")

    End Sub

    Private Sub picClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseDown
        picClose.Image = Resources.GetImage("closed")
    End Sub


    Private Sub picClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseUp
        picClose.Image = Resources.GetImage("close")
    End Sub


    Private Sub lblCap_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblCap.MouseDown
        ' Releasing capture and sending a caption click makes Windows start a title-bar drag, so
        ' the borderless form moves with the mouse.
        If e.Button = MouseButtons.Left Then
            'get rid of mouse capture and send syscommand
            lblCap.Capture = False
            DefWndProc(Message.Create(Handle, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero))
        End If
    End Sub

    Private Sub loader_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The smoothing settings are set after the background is drawn, so they only affect the
        ' icon, placed at a scaled 12 by 22.
        e.Graphics.DrawImage(background, 0, 0)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.Bicubic
        e.Graphics.DrawImage(Resources.GetImage("icon"), New Point(12 * scaleX, 22 * scaleY))
    End Sub

End Class
