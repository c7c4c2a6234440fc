' Stores one technical parameter of a device, with a name, a text value, a second value and an
' optional unit; rows are ordered through iPoradie. CelaHodnotaMJ combines these into one display
' string through a PersistentAlias, so the same expression works in database criteria and in
' memory.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Technický parameter", "Technické parametre"), TypTabulky(TypTabulkyAttribute.Ciselnik.Bezny)>
Public Class tTechnickyParameter
    Inherits XpoEcoSun
    Implements iPoradie
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' The Indexed decimal position keeps parameters in the order set through the iPoradie
    ''' interface.
    ''' </summary>
    <Indexed, GroupField("Systémové polia")>
    <DXDisplayName(GetType(tTechnickyParameter), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
    <Size(100), ShowInGrid(InGrid.True), DXDisplayName(GetType(tTechnickyParameter), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov As String
    <ShowInGrid(InGrid.True), DXDisplayName(GetType(tTechnickyParameter), "EcoSunDataRes", NameOf(HodnotaText), "Hodnota (textová)")>
    Public Property HodnotaText As String
    <ShowInGrid(InGrid.True), DXDisplayName(GetType(tTechnickyParameter), "EcoSunDataRes", NameOf(Hodnota), "Hodnota (číselná)")>
    Public Property Hodnota As String
    <DXDisplayName(GetType(tTechnickyParameter), "EcoSunDataRes", NameOf(MernaJednotka), "MJ")>
    Public Property MernaJednotka As tMernaJednotka
    ''' <summary>
    ''' For example, with an empty HodnotaText, a Hodnota of 230 and a unit coded V, the result is
    ''' 230 V. With both texts filled but no unit, only HodnotaText is shown.
    ''' </summary>
    <ShowInGrid(InGrid.True), DXDisplayName(GetType(tTechnickyParameter), "EcoSunDataRes", NameOf(CelaHodnotaMJ), "Celá hodnota s MJ")>
    <PersistentAlias("IIf(IsNullOrEmpty(HodnotaText),IIf(IsNullOrEmpty(Hodnota),'',IIf(IsNull(MernaJednotka),Hodnota,Concat(Hodnota,' ',MernaJednotka.Kod))),IIf(IsNullOrEmpty(Hodnota),HodnotaText,IIf(IsNull(MernaJednotka),HodnotaText,Concat(HodnotaText,' ',Hodnota,' ',MernaJednotka.Kod))))")>
    Public ReadOnly Property CelaHodnotaMJ As String ' Vypočrtaný typ parametra v závislosti od toho či je vypolnená číselná alebo číselná hodnota.
        Get
            ' EvaluateAlias runs the alias expression above on the loaded object, so the getter
            ' and server-side queries give the same result.
            Return EvaluateAlias("CelaHodnotaMJ")
        End Get
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    <Association("Zariadenie-TechnickeParametre", GetType(tZariadenie))>
    Public Property Zariadenie As tZariadenie
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false.
    End Sub
End Class
