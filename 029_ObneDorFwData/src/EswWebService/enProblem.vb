' Written from its caller (014 WinLicencie: the licence request's answer, sLicencieOdpoved.Problem, is compared with
' enProblem.None; any other number is shown as the error id). The service's other problem numbers are not known here.
Namespace EswWebService

    ''' <summary> Problem numbers of the licence service's answers; 0 = no problem. </summary>
    Public Enum enProblem
        None = 0
    End Enum
End Namespace
