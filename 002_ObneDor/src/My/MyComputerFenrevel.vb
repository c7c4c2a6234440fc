' The files of Namespace EcoSun.Win.Fenrevel read My.Resources and My.Computer. Inside ObneDor.EcoSun.Win.Fenrevel the
' name My is found first as ObneDor.EcoSun.Win.My (014's My), so this part's resources designer stands in
' ObneDor.EcoSun.Win.Fenrevel.My.Resources, and My.Computer is passed on here to the compiler's own (ObneDor.My.MyProject).
Option Strict On
Option Explicit On

Namespace EcoSun.Win.Fenrevel.My

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MyComputerFenrevel

        Friend ReadOnly Property Computer() As Global.Microsoft.VisualBasic.Devices.Computer
            Get
                Return Global.ObneDor.My.MyProject.Computer
            End Get
        End Property

    End Module

End Namespace

Namespace EcoSun.Win.Fenrevel.My

    ' My.Application (GodMode lists the loaded assemblies) is passed on to the compiler's own as well.
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MyApplicationFenrevel

        Friend ReadOnly Property Application() As Global.ObneDor.My.MyApplication
            Get
                Return Global.ObneDor.My.MyProject.Application
            End Get
        End Property

    End Module

End Namespace
