' Bridge for the Pam application type: the constructor sets typ to eAplikaciaTyp.Pam. Every
' override here passes the same arguments straight to the MostikData version, so all behaviour
' comes from the base class; the overrides exist only as points where Pam-specific steps could be
' added.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class MostikDataPam
    Inherits MostikData

    Public Sub New()
        MyBase.New()
        typ = eAplikaciaTyp.Pam
    End Sub

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)

    End Sub

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lKonverzieEcosun As Konverzie, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lKonverzieEcosun, lenRocne)
    End Sub


    Public Overrides Sub InicializujRocneTabulky(lAplikaciaData As AplikaciaData)
        MyBase.InicializujRocneTabulky(lAplikaciaData)
    End Sub


    Public Overrides Sub VolajVolbu(lAplikaciaData As AplikaciaData, co As Integer, param As MostikDataParams)
        MyBase.VolajVolbu(lAplikaciaData, co, param)
    End Sub


End Class
