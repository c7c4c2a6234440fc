' Intrastat delivery terms code list entry with a name and a code; LogString returns Nazov, so an
' entry without a name logs as Nothing.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("IntrastatDodaciePodmineky", "IntrastatDodaciePodmineky"),
TypTabulky(TypTabulkyAttribute.Ciselnik.NeMa),
Aplikacia(eAplikaciaTyp.eSuBucFakturacia),
ZachovatPriCisteni(eZachovat.eObjekt)>
Public Class tIntrastatDodaciePodmienky
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tIntrastatDodaciePodmienky), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String

    ''' <summary>
    ''' Size(3) sets the persisted Kod column length to three characters, one more than the
    ''' transport code in tDopravaIntrastat.
    ''' </summary>
    <DXDisplayName(GetType(tIntrastatDodaciePodmienky), "EcoSunDataRes", "Kod", "Kód"), Size(3)>
    Public Property Kod() As String

    <DXDisplayName(GetType(tIntrastatDodaciePodmienky), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class
