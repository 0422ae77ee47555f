Public Module globals
    Public Enum ApplicationState
        FIRST_RUN
        MUST_REG
        SHOW_TIME
        EXPIRED
        MAIN_APP
    End Enum

    Public Resources As New ImageResources
    Public myAPI As AppAPI
    Public myAppSettings As AppSettings
    Public myAdapters As NetAddp.NetworkAdapters
    Public appState As ApplicationState

    Public Sub Main()
        Startup()
        xcore.core.AppContext.MainForm = FirstForm()
        Application.Run(xcore.core.AppContext)
    End Sub

    ' Creates the program's objects and sets appState from what myAPI answers for the stored key.
    Public Sub Startup()
        xcore.core.AppContext = New MyAppContext
        myAPI = New AppAPI
        myAppSettings = New AppSettings
        myAdapters = New NetAddp.NetworkAdapters
        Dim storedKey As String = myAppSettings.getValue("key")
        If storedKey = "" Then
            appState = ApplicationState.FIRST_RUN
            Return
        End If
        myAPI.ProductKey = storedKey
        Select Case myAPI.AuthorizeStauts()
            Case AppAPI.AuthStatus.AUTHORIZED
                appState = If(myAPI.DemoMode, ApplicationState.SHOW_TIME, ApplicationState.MAIN_APP)
            Case AppAPI.AuthStatus.DEMO_EXPIRED
                appState = ApplicationState.EXPIRED
            Case Else
                appState = ApplicationState.MUST_REG
        End Select
    End Sub

    ' The first window: the splash, unless the licence check has let the main window through.
    Public Function FirstForm() As Form
        If appState <> ApplicationState.MAIN_APP Then Return New loader
        If myAdapters.Connections.Count = 0 Then Return New frmEnableError
        Return New frmMain
    End Function
End Module

' The images of the project's resources by name, each loaded once.
Public Class ImageResources
    Private ReadOnly images As New Dictionary(Of String, Image)

    Public Function GetImage(ByVal name As String) As Image
        If Not images.ContainsKey(name) Then images(name) = CType(My.Resources.ResourceManager.GetObject(name), Image)
        Return images(name)
    End Function
End Class

' The program's settings, kept per user on this machine.
Public Class AppSettings
    Public Function getValue(ByVal name As String) As String
        Return GetSetting("HideMyMac", "Settings", name, "")
    End Function

    Public Sub setValue(ByVal name As String, ByVal value As String)
        SaveSetting("HideMyMac", "Settings", name, value)
    End Sub
End Class
