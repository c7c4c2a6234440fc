Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ma),
NazovTabulky("Obrat za MatSkup", "Obraty za MatSkup"),
Aplikacia(eAplikaciaTyp.eSuBucFakturacia),
NonPersistent
>
Public Class tOrganizacieMatSkup
    Inherits XpoEcoSun

    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

#Region "Properties"

    <DXDisplayName(GetType(tOrganizacieMatSkup), "EcoSunDataRes", "Skupina", "Skupina")>
    Public Property Skupina() As String

    <DXDisplayName(GetType(tOrganizacieMatSkup), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String

    <DXDisplayName(GetType(tOrganizacieMatSkup), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok() As Decimal

    <DXDisplayName(GetType(tOrganizacieMatSkup), "EcoSunDataRes", "RokPredosly", "Rok predošlý")>
    Public Property RokPredosly() As Decimal

    <DXDisplayName(GetType(tOrganizacieMatSkup), "EcoSunDataRes", "RokPredoslyPredosly", "Rok predošlý predošlý")>
    Public Property RokPredoslyPredosly() As Decimal

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return $"{Skupina}: {Rok}, {RokPredosly}, {RokPredoslyPredosly}"
        End Get
    End Property

#End Region

End Class
