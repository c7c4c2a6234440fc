' Intrastat transport code list entry, referenced from tDoprava.DopravaIntrastat, with a name and
' a short code; its log text is the name.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.NeMa),
 NazovTabulky("DopravaIntrastat", "DopravaIntrastat"),
 Aplikacia(eAplikaciaTyp.eSuBucFakturacia),
 ZachovatPriCisteni(eZachovat.eObjekt)>
Public Class tDopravaIntrastat
    Inherits XpoEcoSun

    Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tDoprava), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String

    ''' <summary>
    ''' Size(2) sets the persisted Kod column length to two characters.
    ''' </summary>
    <DXDisplayName(GetType(tDopravaIntrastat), "EcoSunDataRes", "Kod", "Kód"), Size(2)>
    Public Property Kod As String

    <DXDisplayName(GetType(tDoprava), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property


End Class
