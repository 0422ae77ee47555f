Namespace My.Resources
    ' The project's images, from My Project/Resources.resx.
    Friend Module Resources
        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("HideMyMac.Resources", GetType(Resources).Assembly)
        Friend ReadOnly Property button_ok As Bitmap = ResourceManager.GetObject("button_ok")
        Friend ReadOnly Property reload As Bitmap = ResourceManager.GetObject("reload")
        Friend ReadOnly Property button_cancel1 As Bitmap = ResourceManager.GetObject("button_cancel1")
        Friend ReadOnly Property cap As Bitmap = ResourceManager.GetObject("cap")
        Friend ReadOnly Property Computer_Hardware As Bitmap = ResourceManager.GetObject("Computer_Hardware")
        Friend ReadOnly Property App_error As Bitmap = ResourceManager.GetObject("App_error")
    End Module
End Namespace
