' Stores a home-banking type as a code-list record that holds identifying codes, a description,
' file-naming settings and several flags. CelyTypHB is not a stored column: it is a persistent
' alias computed from IdPorCislo and Popis, so it can be used in criteria and sorting as well as
' read on a loaded object. Every writable property goes through SetPropertyValue so the unit of
' work tracks the edits. The log text is always empty.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The three AplikaciaAttribute entries attach this table to several application types at once.
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.LogistikaPohoda), AplikaciaAttribute(eAplikaciaTyp.Banka), AplikaciaAttribute(eAplikaciaTyp.EvidencieCP),
TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik),
ZachovatPriCisteni(eZachovat.Zaznam),
NazovTabulkyAttribute("Typ HB", "Typy HB")>
Public Class tTypHomeBank
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, so each form type is a single value for the whole class.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Tu nevolajte inicializačnú metódu. Pridajte prosím vlastný inicializačný kód do metódy AfterConstruction.
    End Sub

    Private _Kod As String
    Private _popis As String
    Private _IdTypeHB As eTypyHomeBank
    Private _IdPorCislo As String
    Private _druhHB As String
    Private _maskaSuboru As String
    Private _vkladatDatum As Boolean
    Private _kocovkaSub As String
    Private _NazovSuboru As String
    Private _cisloDoKoncovy As Boolean

    ''' <summary>
    ''' Size(10) caps the Kod column at 10 characters.
    ''' </summary>
    <Size(10), ShowInGrid(), DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", NameOf(Kod), "Kód")> Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(Value As String)
            ' SetPropertyValue raises change notification so the unit of work records the edit;
            ' this holds for every setter below.
            SetPropertyValue(NameOf(Kod), _Kod, Value)
        End Set
    End Property

    <ShowInGrid(), DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", NameOf(Popis), "Popis")> Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Popis), _popis, Value)
        End Set
    End Property

    <ShowInGrid(), Size(10), DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", NameOf(IdTypeHB), "Id Typ HB")> Public Property IdTypeHB As eTypyHomeBank
        Get
            Return _IdTypeHB
        End Get
        Set(Value As eTypyHomeBank)
            SetPropertyValue(NameOf(IdTypeHB), _IdTypeHB, Value)
        End Set
    End Property

    <ShowInGrid(), Size(10), DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", NameOf(IdPorCislo), "Por.číslo")> Public Property IdPorCislo As String
        Get
            Return _IdPorCislo
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(IdPorCislo), _IdPorCislo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(2) allows at most two characters in this column.
    ''' </summary>
    <Size(2), ShowInGrid(InGrid.All), DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", NameOf(DruhHB), "Druh HB")> Public Property DruhHB As String
        Get
            Return _druhHB
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DruhHB), _druhHB, value)
        End Set
    End Property

    ''' <summary>
    ''' Each part is trimmed, and a part that is null or empty becomes '?' before the parts are
    ''' joined with ' - '. For example, IdPorCislo ' 07 ' with Popis Nothing gives '07 - ?', and
    ''' both empty gives '? - ?'. A Popis of only spaces is not empty, so it trims to '' and the
    ''' outer Trim turns '07 - ' into '07 -'.
    ''' </summary>
    <ShowInGrid(InGrid.All), PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(IdPorCislo),'?',trim(IdPorCislo)),' - ' ,iif(IsNullOrEmpty(Popis),'?',trim(Popis))))"), DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", "Pro_tTypHomeBank_CelyTypHB_CelyTypHB_Caption", "Celý typ HB")>
    Public ReadOnly Property CelyTypHB As String
        Get
            ' EvaluateAlias computes the alias expression on the loaded object, and CStr turns the
            ' result into a String.
            Return CStr(EvaluateAlias(NameOf(CelyTypHB)))
        End Get
    End Property

    <DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", "Pro_tTypHomeBank_MaskaSuboru_MaskaSub_Caption", "Maska súb.")> Public Property MaskaSuboru As String
        Get
            Return _maskaSuboru
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(MaskaSuboru), _maskaSuboru, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", NameOf(VkladatDatum), "Vkladať dátum")> Public Property VkladatDatum As Boolean
        Get
            Return _vkladatDatum
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(VkladatDatum), _vkladatDatum, value)
        End Set
    End Property

    <ShowInGrid(), DXDisplayName(GetType(tTypHomeBank), "EcoSunDataRes", "Pro_tTypHomeBank_CisloDoKoncovy_VkladatCisloDoKoncovy_Caption", "Vkladať číslo do koncovy")> Public Property CisloDoKoncovy As Boolean
        Get
            Return _cisloDoKoncovy
        End Get
        Set(Value As Boolean)
            SetPropertyValue(NameOf(CisloDoKoncovy), _cisloDoKoncovy, Value)
        End Set
    End Property

    ''' <summary>
    ''' Size(20) caps the stored file name at 20 characters.
    ''' </summary>
    <Size(20), ShowInGrid(), DXDisplayName(GetType(tCisHomeBank), "EcoSunDataRes", NameOf(NazovSuboru), "Názov súb.")> Public Property NazovSuboru As String
        Get
            Return _NazovSuboru
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(NazovSuboru), _NazovSuboru, Value)
        End Set
    End Property

    Private _zahranicna As Boolean
    <DXDisplayName(GetType(tCisHomeBank), "EcoSunDataRes", NameOf(Zahranicna), "Zahraničná")> Public Property Zahranicna As Boolean
        Get
            Return _zahranicna
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Zahranicna), _zahranicna, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(6) caps the file extension at six characters.
    ''' </summary>
    <Size(6), ShowInGrid(), DXDisplayName(GetType(tCisHomeBank), "EcoSunDataRes", "Pro_tCisHomeBank_KocovkaSub_KoncovkaSub_Caption", "Koncovka súb.")> Public Property KocovkaSub As String
        Get
            Return _kocovkaSub
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(KocovkaSub), _kocovkaSub, Value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Unlike the other records here, the log text is empty rather than a name or a code.
            Return String.Empty
        End Get
    End Property
End Class
