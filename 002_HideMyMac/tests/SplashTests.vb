
''' <summary>
''' Tests how Startup turns the stored key into appState and how the splash looks and behaves in
''' each state. Each test goes through StartAs, which disposes open forms and reruns Startup, so the
''' tests share the globals and per-user settings and must run one at a time.
''' </summary>
Public Class SplashTests
    <Fact>
    Sub StartupSetsTheStateFromTheStoredKey()
        Dim settings As New AppSettings
        Dim stored = settings.getValue("key")
        ' The settings persist per user through GetSetting and SaveSetting, so the Finally block
        ' puts back whatever key was stored before.
        Try
            settings.setValue("key", "")
            Startup()
            Assert.Equal(ApplicationState.FIRST_RUN, appState)
            ' A non-empty key reaches AuthorizeStauts. Any answer other than AUTHORIZED or
            ' DEMO_EXPIRED gives MUST_REG.
            settings.setValue("key", "ABCD-1234")
            Startup()
            Assert.Equal("ABCD-1234", myAPI.ProductKey)
            Assert.Equal(ApplicationState.MUST_REG, appState)
        Finally
            settings.setValue("key", stored)
        End Try
    End Sub

    <Fact>
    Sub FirstStartShowsTheShortenedTrialSplash()
        Dim splash As loader = StartAs(ApplicationState.FIRST_RUN)
        Assert.StartsWith("Welcome to Hide My MAC Address.", splash.lblIntro.Text)
        Assert.False(splash.lblTime.Visible)
        Assert.False(splash.lblTimeCap.Visible)
        ' Heights are design pixels times scaleY. At 144 DPI, scaleY is 1.5, so 155 becomes
        ' CInt(232.5) = 232 and 115 becomes CInt(172.5) = 172, because CInt rounds halves to even.
        Assert.Equal(CInt(155 * scaleY), splash.Height)
        Assert.Equal(CInt(115 * scaleY), splash.cmdTrial.Top)
        Assert.Equal("&Start Trial", splash.cmdTrial.Text)
    End Sub

    <Fact>
    Sub StartTrialIsRefusedAndStoresNothing()
        Dim splash As loader = StartAs(ApplicationState.FIRST_RUN)
        Dim stored = myAppSettings.getValue("key")
        ' MessageShownBy reads and closes the box; the refusal must leave the stored key, the main
        ' form and FIRST_RUN unchanged.
        Dim message = MessageShownBy(Sub() splash.cmdTrial.PerformClick())
        Assert.StartsWith("Unable to start trial period.", message)
        Assert.Equal(stored, myAppSettings.getValue("key"))
        Assert.Same(splash, xcore.core.AppContext.MainForm)
        Assert.True(splash.Visible)
        Assert.Equal(ApplicationState.FIRST_RUN, appState)
    End Sub

    <Fact>
    Sub ContinueTrialShowsTimeLeftAndSwitchesToMainWindow()
        Dim splash As loader = StartAs(ApplicationState.SHOW_TIME)
        Assert.Equal(myAPI.DemoTimeStr, splash.lblTime.Text)
        Assert.True(splash.lblTimeCap.Visible)
        ' Continuing must dispose the splash, make a visible frmMain the main form and set
        ' MAIN_APP.
        splash.cmdTrial.PerformClick()
        Assert.IsType(Of frmMain)(xcore.core.AppContext.MainForm)
        Assert.True(xcore.core.AppContext.MainForm.Visible)
        Assert.True(splash.IsDisposed)
        Assert.Equal(ApplicationState.MAIN_APP, appState)
    End Sub

    <Fact>
    Sub ExpiredAndMustRegisterDisableTheirButtons()
        Dim splash As loader = StartAs(ApplicationState.EXPIRED)
        Assert.StartsWith("Your trial period has expired.", splash.lblIntro.Text)
        Assert.Equal("TRIAL EXPIRED!", splash.lblTime.Text)
        Assert.Equal(Color.Red, splash.lblTime.ForeColor)
        Assert.False(splash.cmdTrial.Enabled)
        Assert.True(splash.cmdBuy.Enabled)

        splash = StartAs(ApplicationState.MUST_REG)
        Assert.StartsWith("We have detected this computer has been assigned a full version key.", splash.lblIntro.Text)
        Assert.False(splash.lblTime.Visible)
        Assert.False(splash.cmdTrial.Enabled)
        Assert.False(splash.cmdBuy.Enabled)
        Assert.True(splash.cmdReg.Enabled)
    End Sub

    <Fact>
    Sub BuyNowIgnoresABrowserThatCannotStart()
        Dim splash As loader = StartAs(ApplicationState.SHOW_TIME)
        ' TopMost is set first so the test can see the click clear it even when no browser starts.
        splash.TopMost = True
        splash.cmdBuy.PerformClick()
        Assert.False(splash.TopMost)
        Assert.True(splash.Visible)
    End Sub

    <Fact>
    Sub UnlockRefusesAKeyAndCancelBringsTheSplashBack()
        Dim splash As loader = StartAs(ApplicationState.MUST_REG)
        ' Unlock hides the splash and shows the key window, and the splash stays
        ' AppContext.MainForm.
        splash.cmdReg.PerformClick()
        Dim keyWindow = OpenForm(Of key)()
        Assert.False(splash.Visible)
        Assert.True(keyWindow.Visible)

        keyWindow.txtKey.Text = "ABCD-1234"
        Dim message = MessageShownBy(Sub() keyWindow.cmdOk.PerformClick())
        Assert.StartsWith("This license key was not accepted", message)
        Assert.True(keyWindow.Visible)
        Assert.Equal(ApplicationState.MUST_REG, appState)
        ' A refused key must not be saved, so the stored key still reads empty.
        Assert.Equal("", myAppSettings.getValue("key"))

        ' Cancel closes the key window, whose FormClosed handler shows the splash again.
        keyWindow.cmdCancel.PerformClick()
        Assert.True(keyWindow.IsDisposed)
        Assert.True(splash.Visible)
    End Sub

    <Fact>
    Sub ClosePictureChangesOnHoverAndPressAndEndsTheProgram()
        Dim splash As loader = StartAs(ApplicationState.FIRST_RUN)
        Dim ended = False
        ' ThreadExit is raised when the application context ends, which marks the program as
        ' ended.
        AddHandler xcore.core.AppContext.ThreadExit, Sub() ended = True
        Raise(splash.picClose, "OnMouseEnter", EventArgs.Empty)
        ' Assert.Same works because ImageResources loads each named image once and returns the
        ' same object after that.
        Assert.Same(Resources.GetImage("closeh"), splash.picClose.Image)
        Raise(splash.picClose, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Same(Resources.GetImage("closed"), splash.picClose.Image)
        Raise(splash.picClose, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Same(Resources.GetImage("close"), splash.picClose.Image)

        ' Clicking the picture must dispose the splash and end the context.
        Raise(splash.picClose, "OnClick", EventArgs.Empty)
        Assert.True(splash.IsDisposed)
        Assert.True(ended)
    End Sub
End Class
