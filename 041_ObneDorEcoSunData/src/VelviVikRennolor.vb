' Defines a custom closing-statement report valid from 2022. The constructor sets its code and
' version, and VytvorVykazUctZav fills in the header after the base setup, then calls
' VytvorRiadky, VytvorSucty and ZapisData in that order.
Partial Public Class VelviVikRennolor
    Inherits UctZavierka
    Public Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        Kod = "BrabeniaRennolor"
        Verzia = 1
    End Sub

    Public Overrides Sub VytvorVykazUctZav()
        MyBase.VytvorVykazUctZav()
        Me.Vykaz.Popis = "Brabenia Rennolor od 2022"
        Me.Vykaz.PlatnostOd = New DateTime(2022, 1, 1)
        Me.Vykaz.TypVykazu = eUctZavTypDefinicie.UctZavierka2014m
        ' Kod and Verzia repeat the values set in the constructor.
        Me.Vykaz.Kod = "BrabeniaRennolor"
        Me.Vykaz.Verzia = 1
        Me.Vykaz.VfpImportSuvaha = "NieImportVFP"
        Me.Vykaz.VfpImportVysledovka = "NieImportVFP"
        Me.Vykaz.DruhVykazu = eDruhVykazu.Vlastny

        VytvorRiadky()
        VytvorSucty()
        ZapisData()

    End Sub


    Protected Sub VytvorSucty()

    End Sub

End Class
