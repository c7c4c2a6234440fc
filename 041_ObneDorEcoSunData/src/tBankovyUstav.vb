' Stores one bank: its code, name, short name and SWIFT, plus an aggregated collection of
' addresses. tBankovyUcet looks banks up by Kod from IBAN characters and copies Kod and SWIFT into
' its own fields, while CelyNazov joins code and name for display. The nested FieldsClass, reached
' through the shared Fields instance, gives typed criteria paths built from its name constants.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Banka", "Banky")>
<Aplikacia(eAplikaciaTyp.Apl_EvidenciaBankoveUcty)>
<Aplikacia(eAplikaciaTyp.Apl_Obchodna)>
<Aplikacia(eAplikaciaTyp.Apl_EvidenciaPracovnikov)>
<ZachovatPriCisteni(eZachovat.ZachovatNavzdy)>
Public Class tBankovyUstav
Inherits XpoEcoSun

<NonPersistent>
Public Shared EditForm As Type

<NonPersistent>
Public Shared GridForm As Type

Public Sub New(ByVal session As UnitOfWorkEcoSun)
MyBase.New(session)
End Sub

''' <summary>
''' Bank code; tBankovyUcet.NaplnPoliaPodlaIBAN searches on it with four IBAN characters, and
''' tBankovyUcet.OnSaving copies it into an empty KodBanky.
''' </summary>
<Size(10), ShowInGrid(false)>
<DXDisplayName(GetType(tBankovyUstav), "EcoSunDataRes", "Kod", "Kód")>
Public Property Kod() As String
Get
Return _Kod
End Get
Set(ByVal value As String)
SetPropertyValue(Of String)("Kod", _Kod, value)
End Set
End Property

<ShowInGrid(false)>
<DXDisplayName(GetType(tBankovyUstav), "EcoSunDataRes", "Nazov", "Názov")>
Public Property Nazov As String
Get
Return _Nazov
End Get
Set(ByVal value As String)
SetPropertyValue(Of String)("Nazov", _Nazov, value)
End Set
End Property

    ''' <summary>
    ''' Code and name separated by a space, with empty parts skipped and the trailing space trimmed:
    ''' Kod 1234 and Nazov 'Banka A' give '1234 Banka A', and a bank with only a name gives just the
    ''' name.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Kod),'',trim(Kod)), iif(IsNullOrEmpty(Kod),'',' '),  iif(IsNullOrEmpty(Nazov),'',trim(Nazov)), iif(IsNullOrEmpty(Nazov),'',' ')))")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tBankovyUstav), "EcoSunDataRes", "CelyNazov", "Celý názov")>
    Public ReadOnly Property CelyNazov As String
        Get
            Return CType(EvaluateAlias("CelyNazov"), String)
        End Get
    End Property

    <ShowInGrid(false)>
<Size(10)>
<DXDisplayName(GetType(tBankovyUstav), "EcoSunDataRes", "Skratka", "Skratka")>
Public Property Skratka() As String
Get
Return _Skratka
End Get
Set(ByVal value As String)
SetPropertyValue(Of String)("Skratka", _Skratka, value)
End Set
End Property

''' <summary>
''' Copied into tBankovyUcet.Swift, which holds 11 characters, while this column allows 15.
''' </summary>
<ShowInGrid(false)>
<Size(15)>
<DXDisplayName(GetType(tBankovyUstav), "EcoSunDataRes", "SWIFT", "SWIFT")>
Public Property SWIFT() As String
Get
Return _SWIFT
End Get
Set(ByVal value As String)
SetPropertyValue(Of String)("SWIFT", _SWIFT, value)
End Set
End Property

''' <summary>
''' Code and name joined by one space; String.Format writes Nothing as empty, so a missing code
''' leaves a leading space.
''' </summary>
Public Overrides ReadOnly Property LogString As String
Get
Return String.Format("{0} {1}", Kod, Nazov)
End Get
End Property

''' <summary>
''' Aggregated, so XPO treats the addresses as owned by the bank and deletes them with it; the
''' tInaAdresa side must use the same association name.
''' </summary>
<Aggregated(), Association("Banka-Adresa", GetType(tInaAdresa))>
<DXDisplayName(GetType(tBankovyUstav), "EcoSunDataRes", "Adresy", "Adresy")>
Public ReadOnly Property Adresy() As XPCollectionSun
Get
Return CType(GetCollection("Adresy"), XPCollectionSun)
End Get
End Property

    ''' <summary>
    ''' The field name constants keep member names in one place for the OperandProperty helpers
    ''' below and for any other code that needs the names.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunRoky.FieldsClass
#Region "Field Names"
        Public Const KodFieldName As String = "Kod"
        Public Const NazovFieldName As String = "Nazov"
        Public Const CelyNazovFieldName As String = "CelyNazov"
        Public Const SkratkaFieldName As String = "Skratka"
        Public Const SWIFTFieldName As String = "SWIFT"
#End Region
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(KodFieldName))
            End Get
        End Property
        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property CelyNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CelyNazovFieldName))
            End Get
        End Property
        Public ReadOnly Property Skratka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SkratkaFieldName))
            End Get
        End Property
        Public ReadOnly Property SWIFT() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SWIFTFieldName))
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Built on first access and reused afterwards.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
Get
If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
End If
Return _Fields
End Get
End Property

Private _Kod As String
Private _Nazov As String
Private _Skratka As String
Private _SWIFT As String
Private Shared _Fields As FieldsClass
End Class
