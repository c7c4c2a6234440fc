' The files of Namespace EcoSun.Win.Vtz read My.Computer (file system, clipboard). Inside ObneDor.EcoSun.Win.Vtz the
' name My is found first as ObneDor.EcoSun.Win.My (014's My), so My.Computer is passed on here to the compiler's own
' (ObneDor.My.MyProject), as 012 does for EcoSun.Win.Pu.
Option Strict On
Option Explicit On

Namespace EcoSun.Win.Vtz.My

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MyComputerVtz

        Friend ReadOnly Property Computer() As Global.Microsoft.VisualBasic.Devices.Computer
            Get
                Return Global.ObneDor.My.MyProject.Computer
            End Get
        End Property

    End Module

End Namespace
