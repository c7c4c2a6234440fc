Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Bridge with typ set to eAplikaciaTyp.Fenrevel. Its overrides only forward to MostikData.
''' </summary>
Public Class MostikDataFenrevel
    Inherits MostikData

    Public Sub New()
        MyBase.New()
        typ = eAplikaciaTyp.Fenrevel
    End Sub

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)

    End Sub

    Public Overrides Sub VolajVolbu(lAplikaciaData As AplikaciaData, co As Integer, param As MostikDataParams)
        MyBase.VolajVolbu(lAplikaciaData, co, param)
    End Sub


End Class
