' Persists an additional EAN code linked to a tKatalog item. The constructor registers a
' tEanKartyValidator through ValidatorGlobal and attaches it to this object. On save, unless
' application logic is switched off, the code is cleaned of characters unsuitable for the
' database, and the owning catalog's ConcatEANs is called before the base save runs.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports System.ComponentModel
Imports ObneDor.Fw.Data.IntegracnaVrstva

<Aplikacia(eAplikaciaTyp.EcoSun),
 NazovTabulky("EAN karty", "EANy kariet")>
Public Class tEANKarty
    Inherits XpoEcoSunRocna

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim Validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tEanKartyValidator)
        InitValidator(Validator)
    End Sub

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Private _Ean As String

    ''' <summary>
    ''' Stored in the database column Kod and indexed, although the property is named Ean.
    ''' </summary>
    <DevExpress.Xpo.DisplayName(NameOf(Ean))>
    <DXDisplayName(GetType(tEANKarty), "EcoSunDataRes", "EAN", "EAN")>
    <Persistent("Kod")>
    <Indexed>
    Public Property Ean As String
        Get
            Return _Ean
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Ean), _Ean, value)
        End Set
    End Property

    Private _popisEANu As String

    <DXDisplayName(GetType(tEANKarty), "EcoSunDataRes", "PopisEANu", "Popis EANu")>
    <ShowInGrid(InGrid.No)>
    Public Property PopisEANu As String
        Get
            Return _popisEANu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisEANu), _popisEANu, value)
        End Set
    End Property

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Protected Overrides Sub OnSaving()
        ' With AplikacnaLogikaVypnuta set, the save goes straight to the base class without
        ' cleaning or the catalog call.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If

        ' Any exception thrown while cleaning is discarded, and the save proceeds with Ean as it
        ' was.
        Try
            Ean = Ean.OdstranZleZnakyPreDatabazu()
        Catch ex As Exception
        End Try

        ' Called after the cleanup and before MyBase.OnSaving, so the catalog works with the
        ' cleaned code within the same save.
        If Katalog IsNot Nothing Then
            Katalog.ConcatEANs()
        End If
        MyBase.OnSaving()
    End Sub

    Private _katalog As tKatalog

    ''' <summary>
    ''' The EAN validator walks this catalog's EANy and compares against its main EAN.
    ''' </summary>
    <Association("Katalog1-EAN")>
    <DXDisplayName(GetType(tEANKarty), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog As tKatalog
        Get
            Return _katalog
        End Get
        Set(value As tKatalog)
            SetPropertyValue(NameOf(Katalog), _katalog, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
