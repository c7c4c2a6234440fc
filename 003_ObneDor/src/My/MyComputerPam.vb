' The files of Namespace EcoSun.Win.Pam read My.Resources, My.Computer and My.Application. Inside ObneDor.EcoSun.Win.Pam
' the name My would be found first as ObneDor.EcoSun.Win.My (014's My), so this part's resources designer stands in
' ObneDor.EcoSun.Win.Pam.My.Resources, and My.Computer and My.Application are passed on here to the compiler's own
' (ObneDor.My.MyProject), as 012 does.
Option Strict On
Option Explicit On

Namespace EcoSun.Win.Pam.My

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MyComputerPam

        Friend ReadOnly Property Computer() As Global.Microsoft.VisualBasic.Devices.Computer
            Get
                Return Global.ObneDor.My.MyProject.Computer
            End Get
        End Property

        Friend ReadOnly Property Application() As Global.Microsoft.VisualBasic.ApplicationServices.ApplicationBase
            Get
                Return Global.ObneDor.My.MyProject.Application
            End Get
        End Property

    End Module

End Namespace
