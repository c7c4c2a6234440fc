' Pairs a course participant with a certificate for a selection form, without storing anything in
' the database. OsvedceniaOsoby exposes the participant's certificates straight from the person
' record, so it depends on Ucastnik being set first.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Pomocná tabuľka pre výber účastníkov školenia
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<NonPersistent>
<NazovTabulky("Pomocná tabuľka pre výber účastníkov školenia", "Pomocná tabuľka pre výber účastníkov školenia")>
Public Class tVyberOsobaOsvedcenie
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Vlastnosti"
    ''' <summary>
    ''' Both fields are written through SetPropertyValue, so changes to the selection raise change
    ''' notifications.
    ''' </summary>
    Private _osvedcenie As tOsvedcenie
    Private _ucastnik As tOsoba

    ''' <summary>
    ''' Účastník
    ''' </summary>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "Ucastnik", "Účastník")>
    Public Property Ucastnik As tOsoba
        Get
            Return _ucastnik
        End Get
        Set
            SetPropertyValue(NameOf(Ucastnik), _ucastnik, Value)
        End Set
    End Property

    ''' <summary>
    ''' Osvedčenie
    ''' </summary>
    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "Osvedcenie", "Osvedčenie")>
    Public Property Osvedcenie As tOsvedcenie
        Get
            Return _osvedcenie
        End Get
        Set
            SetPropertyValue(NameOf(Osvedcenie), _osvedcenie, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", "OsvedceniaOsoby", "Osvedčenia osoby")>
    Public ReadOnly Property OsvedceniaOsoby As XPCollectionSun
        Get
            ' Reads through Ucastnik each time, so Ucastnik must be set before this property is
            ' read.
            Return Ucastnik.Osvedcenia
        End Get
    End Property


#End Region

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
