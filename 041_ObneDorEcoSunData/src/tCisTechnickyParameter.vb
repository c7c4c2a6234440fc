' Defines a technical parameter lookup with a VTZ kind, an equipment type code, a parameter kind,
' a name, a free-text value and a unit of measure. No validator is registered and there is no
' Fields class or association. DruhTechnickehoParametra and MernaJednotka are plain references to
' other persisted records, set through SetPropertyValue like the scalar members.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations

''' <summary>
''' Číselník technických parametrov VTZ
''' </summary>    
<Aplikacia(eAplikaciaTyp.ObneDor)>
<NazovTabulky("Číselník technického parametra", "Číselník technických parametrov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Mandant)>
Public Class tCisTechnickyParameter
    Inherits XpoEcoSun

    <NonPersistent> Public Shared EditForm As Type '    Form na editáciu objektu
    <NonPersistent> Public Shared GridForm As Type '    Grid formulár

    Private _druhVtz As EnumDruhVTZ
    Private _typZariadeniaElektricke As EnumTypCiselnika
    Private _DruhTechnickehoParametra As tDruhTechnickehoParametra
    Private _Nazov As String
    ''' <summary>
    ''' Hodnota is stored as text, so numeric values are neither parsed nor compared numerically
    ''' here. It has no Size attribute, so its length follows XPO's default string mapping.
    ''' </summary>
    Private _Hodnota As String
    Private _MernaJednotka As tMernaJednotka

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
      ' The constructor attaches no validator, so every member is optional from this class's side.
      MyBase.New(session)

    End Sub

    <Persistent><ShowInGrid(InGrid.All)> <DXDisplayName(GetType(tCisTechnickyParameter), "EcoSunDataRes", "DruhVtz", "Druh Vtz")> Public Property DruhVtz As EnumDruhVTZ
      Get
        Return _druhVtz
      End Get
      Set(value As EnumDruhVTZ)
        SetPropertyValue(Of EnumDruhVTZ)(NameOf(DruhVtz), _druhVtz, value)
      End Set
    End Property

    ''' <summary>
    ''' Without attributes, this property declares no grid setting, but XPO still persists it as a
    ''' public read-write property.
    ''' </summary>
    Public Property TypZariadeniaElektricke As EnumTypCiselnika
      Get
        Return _typZariadeniaElektricke
      End Get
      Set(value As EnumTypCiselnika)
        SetPropertyValue(Of EnumTypCiselnika)(NameOf(TypZariadeniaElektricke), _typZariadeniaElektricke, value)
      End Set
    End Property

    ''' <summary>
    ''' This reference has only a display name and no ShowInGrid, unlike Nazov and Hodnota.
    ''' </summary>
    <DXDisplayName(GetType(tCisTechnickyParameter), "EcoSunDataRes", "DruhTechnickehoParametra", "Druh technického parametra")>
    Public Property DruhTechnickehoParametra As tDruhTechnickehoParametra
      Get
        Return _DruhTechnickehoParametra
      End Get
      Set(value As tDruhTechnickehoParametra)
        SetPropertyValue(Of tDruhTechnickehoParametra)(NameOf(DruhTechnickehoParametra), _DruhTechnickehoParametra, value)
      End Set
    End Property

    <Size(100)> <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisTechnickyParameter), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov As String
      Get
        Return _Nazov
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Nazov), _Nazov, value)
      End Set
    End Property

    <ShowInGrid(InGrid.default)> <DXDisplayName(GetType(tCisTechnickyParameter), "EcoSunDataRes", "Hodnota", "Hodnota")> Public Property Hodnota As String
      Get
        Return _Hodnota
      End Get
      Set(value As String)
        SetPropertyValue(Of String)(NameOf(Hodnota), _Hodnota, value)
      End Set
    End Property

    ''' <summary>
    ''' Merná jednotka
    ''' </summary>
    <DXDisplayName(GetType(tCisTechnickyParameter), "EcoSunDataRes", "MernaJednotka", "MJ")>
    Public Property MernaJednotka As tMernaJednotka
      Get
        Return _MernaJednotka
      End Get
      Set(value As tMernaJednotka)
        SetPropertyValue(Of tMernaJednotka)(NameOf(MernaJednotka), _MernaJednotka, value)
      End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
      Get
        ' An empty string means these records contribute no text wherever the base class reads
        ' LogString.
        Return String.Empty
      End Get
    End Property


End Class
