' Holds one person record linked to an object id: name, surname, title, mail, phone numbers and
' function. The class is marked NonPersistent and inherits XPLiteObject, so XPO maps no table for
' it. The two constructors only bind the object to a Session or a UnitOfWorkEcoSun. Every setter
' stores its value through SetPropertyValue, and no setter checks the declared text sizes.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<NonPersistent>
Public Class tRALRAREXImportDomoviFunkcionari
  Inherits XPLiteObject

  Public Sub New(ByVal lSession As Session)
    MyBase.New(lSession)
  End Sub

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' An Integer key that reads 0 until it is set. It and IdObjektu are the only properties here
  ''' without a ShowInGrid attribute; every text property has one.
  ''' </summary>
  Private _id As Integer
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Id", "Id")>
  Public Property Id() As Integer
    Get
      Return _id
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Id), _id, value)
    End Set
  End Property

  ''' <summary>
  ''' Integer here, while tRALRAREXImportObjekty.IdObjektu is a String of up to 15 characters. Matching
  ''' the two needs a conversion, and an unset value reads 0.
  ''' </summary>
  Private _idObjektu As Integer
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "IdObjektu", "Id objektu")>
  Public Property IdObjektu() As Integer
    Get
      Return _idObjektu
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(IdObjektu), _idObjektu, value)
    End Set
  End Property

  Private _Meno As String
  ''' <summary>
  ''' Meno and Priezvisko declare 20 characters each, the same as on tRALRAREXImportOsoby, so names
  ''' can be copied between the two classes without any length change.
  ''' </summary>
  <Size(20)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Meno", "Meno")>
  Public Property Meno() As String
    Get
      Return _Meno
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Meno), _Meno, value)
    End Set
  End Property

  Private _Priezvisko As String
  <Size(20)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Priezvisko", "Priezvisko")>
  Public Property Priezvisko() As String
    Get
      Return _Priezvisko
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Priezvisko), _Priezvisko, value)
    End Set
  End Property

  ''' <summary>
  ''' Allows 30 characters here but only 5 on tRALRAREXImportOsoby.Titul. A title copied across may not
  ''' fit.
  ''' </summary>
  Private _Titul As String
  <Size(30)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Titul", "Titul")>
  Public Property Titul() As String
    Get
      Return _Titul
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Titul), _Titul, value)
    End Set
  End Property

  Private _Mail As String
  ''' <summary>
  ''' Declares 50 characters, matching Mail on tRALRAREXImportDodavatelia and tRALRAREXImportOsoby.
  ''' </summary>
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Mail", "Mail")>
  Public Property Mail() As String
    Get
      Return _Mail
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Mail), _Mail, value)
    End Set
  End Property

  ''' <summary>
  ''' Telefon and Mobil allow 50 characters each, against 40 on tRALRAREXImportDodavatelia.
  ''' </summary>
  Private _Telefon As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Telefon", "Telefón")>
  Public Property Telefon() As String
    Get
      Return _Telefon
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Telefon), _Telefon, value)
    End Set
  End Property

  Private _Mobil As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Mobil", "Mobil")>
  Public Property Mobil() As String
    Get
      Return _Mobil
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Mobil), _Mobil, value)
    End Set
  End Property

  ''' <summary>
  ''' Free text limited to 50 characters. No list of allowed values is checked here.
  ''' </summary>
  Private _Funkcia As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportDomoviFunkcionari), "EcoSunDataRes", "Funkcia", "Funkcia")>
  Public Property Funkcia() As String
    Get
      Return _Funkcia
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Funkcia), _Funkcia, value)
    End Set
  End Property

End Class
