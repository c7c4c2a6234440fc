' Intrastat trade type code list entry with a name, a code and the date from which it is valid;
' its log text uses only the name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("IntrastatDruhObchodu", "IntrastatDruhObchodu"),
TypTabulky(TypTabulkyAttribute.Ciselnik.NeMa),
Aplikacia(eAplikaciaTyp.eSuBucFakturacia),
ZachovatPriCisteni(eZachovat.eObjekt)>
Public Class tIntrastatDruhObchodu
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Unlimited size lets the name hold long descriptions instead of XPO's default string column
    ''' length.
    ''' </summary>
    <DXDisplayName(GetType(tIntrastatDruhObchodu), "EcoSunDataRes", "Nazov", "Názov"), Size(SizeAttribute.Unlimited)>
    Public Property Nazov() As String

    <DXDisplayName(GetType(tIntrastatDruhObchodu), "EcoSunDataRes", "Kod", "Kód"), Size(3)>
    Public Property Kod() As String

    ''' <summary>
    ''' Stored as given; nothing in this class filters or checks entries by this date.
    ''' </summary>
    <DXDisplayName(GetType(tIntrastatDruhObchodu), "EcoSunDataRes", "PlatnostOd", "Platnosť od")>
    Public Property PlatnostOd() As Date

    <DXDisplayName(GetType(tIntrastatDruhObchodu), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class
