' Stand-in for the vendor's licensing client and the licence server behind it, which can't be
' had here. It always refuses: no trial is granted and no key is authorized.
Public Class AppAPI
    Public Enum AuthStatus
        AUTHORIZED
        DEMO_EXPIRED
        FAILED_SERIAL
        FRAUD
        FAILED_HDD_KEY
        FAILED
    End Enum

    Public Property ProductKey As String = ""
    Public ReadOnly Property DemoMode As Boolean = True
    Public ReadOnly Property DemoTimeStr As String = "0 days, 0 hours"

    Public Function GetTrialKey() As AuthStatus
        Return AuthStatus.DEMO_EXPIRED
    End Function

    Public Function AuthorizeStauts() As AuthStatus
        Return AuthStatus.FAILED
    End Function
End Class
