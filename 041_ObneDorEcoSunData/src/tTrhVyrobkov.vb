Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.NeMa),
NazovTabulky("Trh výrobkov", "Trhy výrobkov"),
Aplikacia(eAplikaciaTyp.eSuBucUvera)
>
Public Class tTrhVyrobkov
    Inherits XpoEcoSun

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
    End Sub

#Region "Vlastné property"


    <DXDisplayName(GetType(tTrhVyrobkov), "EcoSunDataRes", "TrhVyrobkov",
        "Trh výrobkov")>
    <ShowInGrid()>
    Public Property TrhVyrobkov() As String

    <DXDisplayName(GetType(tTrhVyrobkov), "EcoSunDataRes", "TrhVyrobkovKod",
    "Trh výrobkov kód")>
    <ShowInGrid()>
    <Size(1)>
    Public Property TrhVyrobkovKod() As String

#End Region

#Region "Property"
    <DXDisplayName(GetType(tTrhVyrobkov), "EcoSunDataRes", "TrhVyrobkovPlnyNazov",
    "TrhVyrobkovPlnyNazov")>
    <Size(SizeAttribute.Unlimited)>
    Public Property TrhVyrobkovPlnyNazov() As String
#End Region

#Region "Overrides"
    <DXDisplayName(GetType(tTrhVyrobkov), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return TrhVyrobkov
        End Get
    End Property
#End Region
End Class
