Namespace Global.xcore
    Public Module core
        ' The form switcher that runs the program; Sub Main creates it.
        Public AppContext As HideMyMac.MyAppContext
    End Module
End Namespace
