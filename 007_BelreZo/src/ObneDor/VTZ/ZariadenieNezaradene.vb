Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace BelreZo.ObneDor.VTZ
  ''' <summary>
  ''' A device outside any category. Up to five free-form values, each paired with a column holding
  ''' that value's name.
  ''' </summary>
  Public Class ZariadenieNezaradene
    Inherits Zariadenie
    <Key(True)> Public Oid As Guid
    <DisplayName("Typ Zariadenia")> <ShowInGrid()> Public TypCisZariadenia As CisTypovZariadeni
    <DisplayName("Prvy parameter")> <ShowInGrid> <Size(25)> Public PrvyParameter As String
    <DisplayName("Názov parametra1")> <ShowInGrid()> <Size(25)> Public NazovPrvehoParametra As String
    <DisplayName("Druhý parameter")> <ShowInGrid()> <Size(25)> Public DruhyParameter As String
    <DisplayName("Názov parametra2")> <ShowInGrid()> <Size(25)> Public NazovDruhehoParametra As String
    <DisplayName("Tretí parameter")> <ShowInGrid()> <Size(25)> Public TretiParameter As String
    <DisplayName("Názov parametra3")> <ShowInGrid()> <Size(25)> Public NazovTretiehoParametra As String
    <DisplayName("Štvrtý parameter")> <ShowInGrid()> <Size(25)> Public StvrtyParameter As String
    <DisplayName("Názov parametra4")> <ShowInGrid()> <Size(25)> Public NazovStvrtehoParametra As String
    <DisplayName("Piaty parameter")> <ShowInGrid()> <Size(25)> Public PiatyParameter As String
    <DisplayName("Názov parametra5")> <ShowInGrid> <Size(25)> Public NazovPiatehoParametra As String

#Region "Protected stuff"
    Sub New()
      MyBase.New()
      ' Note: the parameterless constructor is required because the framework 
      ' views a persistent object as a .NET type without obligating its 
      ' developer to follow certain OOP rules (which might be logically required 
      ' in a certain single concrete case). 
      ' However, when ever another approach to constructor customization 
      ' fits a particular business context better then making this constructor 
      ' public and performing the required instance initialization in it - the 
      ' parameterless constructor can be made private or protected to restrict 
      ' its usage through the DAO code.
      ' You can also remove it completely since in C# a default parameterless 
      ' constructor is automatically provided by the complier when no custom 
      ' constructor is defined in code.
    End Sub

    Public Sub New(ByVal session As Session)
      MyBase.New(session)
    End Sub

    <DisplayName("Nutná prehliadka")> <ShowInGrid>
    Public ReadOnly Property TrebaPrehliadku As Boolean
      Get
        ' Stays False when there are no inspections.
        Dim ResultPrehliadka As Boolean = False
        Dim itemPrehliadka As Prehliadka

        ' Reading Prehliadky loads the whole collection. The loop stops at the first overdue
        ' inspection.
        For Each itemPrehliadka In Prehliadky
          ' Overdue means the planned date is before now and no actual date is filled in.
          If itemPrehliadka.DatumPlan < Now And itemPrehliadka.DatumSkut = Nothing Then
            ResultPrehliadka = True
            Exit For
          End If
        Next

        Return ResultPrehliadka
      End Get
    End Property

    ''' <summary>
    ''' Aggregated makes inspections part of the device, so deleting the device deletes them. The
    ''' association name must match the one on the Prehliadka side.
    ''' </summary>
    <Association("ZariadenieNezaradene-Prehliadka", GetType(Prehliadka)), Aggregated()>
    Public ReadOnly Property Prehliadky() As XPCollectionSun
      Get
        ' Returns an XPCollectionSun because the base class overrides CreateCollection.
        Return GetCollection("Prehliadky")
      End Get
    End Property

    <Association("ZariadenieNezaradene-Obrazky", GetType(Obrazok)), Aggregated()>
    Public ReadOnly Property Obrazky As XPCollectionSun
      Get
        Return GetCollection("Obrazky")
      End Get
    End Property

    <Association("ZariadenieNezaradene-Prilohy", GetType(Priloha)), Aggregated()>
    Public ReadOnly Property Prilohy As XPCollectionSun
      Get
        Return GetCollection("Prilohy")
      End Get
    End Property

    ''' <summary>
    ''' The association name says "Periodicita" while the property is DefiniciePrehliadok. The
    ''' DefiniciaPrehliadky side must use this exact string.
    ''' </summary>
    <Association("ZariadenieNezaradene-Periodicita", GetType(DefiniciaPrehliadky)), Aggregated()>
    Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
      Get
        Return GetCollection("DefiniciePrehliadok")
      End Get
    End Property

#End Region
  End Class
End Namespace
