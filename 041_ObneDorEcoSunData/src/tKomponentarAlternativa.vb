' Persistent entry naming an alternative tKarta for a component, linked to tKomponentar through
' the Komponentar-Alternativa association and ordered by a row number exposed through iPoradie.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tKomponentarAlternativa
    Inherits XpoEcoSunRocna
    Implements iPoradie

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _komponentar As tKomponentar

    <AssociationAttribute("Komponentar-Alternativa")>
    <DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", "Komponentar", "Komponentár")>
    Public Property Komponentar As tKomponentar
        Get
            Return _komponentar
        End Get
        Set(value As tKomponentar)
            SetPropertyValue(Of tKomponentar)(NameOf(Komponentar), _komponentar, value)
        End Set
    End Property

    Private _alternativa As tKarta

    <DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", "Alternativa", "Alternatíva")>
    Public Property Alternativa As tKarta
        Get
            Return _alternativa
        End Get
        Set(value As tKarta)
            SetPropertyValue(Of tKarta)(NameOf(Alternativa), _alternativa, value)
        End Set
    End Property

    Private _poradieRiadku As Decimal

    <DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", "PoradieRiadku", "Poradie")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _poradieRiadku
        End Get
        Set(value As Decimal)
            ' Changes are reported as PoradieRiadku, not iPoradieRiadku; unlike the matching
            ' property in tDeleniePol, this one carries no Indexed attribute.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _poradieRiadku, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Null-conditional access returns an empty string when the alternative card or its
            ' catalog is missing, so logging works on a half-filled row.
            Return If(Alternativa?.Katalog?.CisloNazov, "")
        End Get
    End Property

End Class
