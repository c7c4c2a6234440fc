' The files of Namespace EcoSun.Win.Pu read My.Resources and My.Computer. Inside ObneDor.EcoSun.Win.Pu the name My
' is found first as ObneDor.EcoSun.Win.My (014's My), so this part's resources designer stands in
' ObneDor.EcoSun.Win.Pu.My.Resources, and My.Computer is passed on here to the compiler's own (ObneDor.My.MyProject).
Option Strict On
Option Explicit On

Namespace EcoSun.Win.Pu.My

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MyComputerPu

        Friend ReadOnly Property Computer() As Global.Microsoft.VisualBasic.Devices.Computer
            Get
                Return Global.ObneDor.My.MyProject.Computer
            End Get
        End Property

    End Module

End Namespace
