' Specializes MostikWin by setting typ to eAplikaciaTyp.WinJu when constructed, and adds no other
' members.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data

Public Class MostikWinJu
    Inherits MostikWin
#Region "====================================================  INIT  ========================================================="
    Public Sub New()
        ' The base constructor runs first, so this assignment replaces any typ value it set.
        typ = eAplikaciaTyp.WinJu
    End Sub
#End Region  ' INIT

End Class
