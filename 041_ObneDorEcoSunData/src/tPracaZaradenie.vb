' Persists one record that ties a tOsoba to a tDruhPrace and a tPracaTrieda, with a date and a
' free-text Popis. Every property reads and writes through GetPropertyValue and SetPropertyValue
' on its own backing field, so the base class sees each change under the property's name. The
' class attributes supply the application, the table kind, and the singular and plural display
' names.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.Enumeracie

''' <summary>
''' Tabuľka Práce zaradenie
''' </summary>
''' <remarks>
''' </remarks>
<Aplikacia(eAplikaciaTyp.Mzdy)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Adresar)>
<NazovTabulky("Pracovné zaradenie", "Pracovné zaradenia")>
Public Class tPracaZaradenie
    Inherits XpoEcoSun

#Region " Declaration "

    Private _popis As String

#End Region

#Region " Form Declaration "
    ''' <summary>
    ''' Shared Type slots kept out of persistence; nothing in this class assigns them, so they stay
    ''' Nothing until set from outside.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
#End Region

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' XPO pairs the two ends of an association by this name, so it must match the name on the
    ''' opposite member; renaming it on one side only breaks the link.
    ''' </summary>
    <Association("Osoba-PracaZaradenie")>
    <DXDisplayNameAttribute(GetType(tPracaZaradenie), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba As tOsoba
        Get
            ' NameOf keeps the key passed to the base class in step with the property name, so
            ' renaming the property cannot leave a stale string key behind.
            Return GetPropertyValue(Of tOsoba)(nameof(Osoba), _Osoba)
        End Get

        Set(value As tOsoba)
            SetPropertyValue(Of tOsoba)(nameof(Osoba), _Osoba, value)
        End Set
    End Property
    Private _Osoba As tOsoba

    <DXDisplayNameAttribute(GetType(tPracaZaradenie), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return GetPropertyValue(Of Date)(nameof(Datum), _Datum)
        End Get

        Set(value As Date)
            SetPropertyValue(Of Date)(nameof(Datum), _Datum, value)
        End Set
    End Property
    Private _Datum As Date

    <DXDisplayNameAttribute(GetType(tPracaZaradenie), "EcoSunDataRes", "DruhPrace", "Druh práce")>
    Public Property DruhPrace As tDruhPrace
        Get
            Return GetPropertyValue(Of tDruhPrace)(nameof(DruhPrace), _DruhPrace)
        End Get

        Set(value As tDruhPrace)
            SetPropertyValue(Of tDruhPrace)(nameof(DruhPrace), _DruhPrace, value)
        End Set
    End Property
    Private _DruhPrace As tDruhPrace

    <DXDisplayNameAttribute(GetType(tPracaZaradenie), "EcoSunDataRes", "Trieda", "Trieda práce")>
    Public Property Trieda As tPracaTrieda
        Get
            Return GetPropertyValue(Of tPracaTrieda)(nameof(Trieda), _trieda)
        End Get

        Set(value As tPracaTrieda)
            SetPropertyValue(Of tPracaTrieda)(nameof(Trieda), _trieda, value)
        End Set
    End Property
    Private _trieda As tPracaTrieda


    <DXDisplayNameAttribute(GetType(tPracaZaradenie), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return GetPropertyValue(Of String)(nameof(Popis), _popis)
        End Get

        Set(value As String)
            SetPropertyValue(Of String)(nameof(Popis), _popis, value)
        End Set
    End Property


    ''' <summary>
    ''' Returns an empty string, so this record adds no text of its own wherever the base class uses
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
