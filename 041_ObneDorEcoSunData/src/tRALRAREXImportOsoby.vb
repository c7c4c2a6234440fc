' Holds one person record in memory: name, surname, title, phone, mail, login name and three
' integer fields, Technik, Ekonom and Konatel. The class is marked NonPersistent and inherits
' XPLiteObject, so XPO maps no table for it. The two constructors only bind the object to a
' session. Every setter stores its value through SetPropertyValue, which raises change
' notification and does not trim strings to their declared sizes.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<NonPersistent>
Public Class tRALRAREXImportOsoby
  Inherits XPLiteObject

  Public Sub New(ByVal lSession As Session)
    MyBase.New(lSession)
  End Sub

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' An Integer key that reads 0 until set. Unlike tRALRAREXImportDomoviFunkcionari, this record
  ''' has no object id, so a person here is not tied to any object.
  ''' </summary>
  Private _id As Integer
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Id", "Id")>
  Public Property Id() As Integer
    Get
      Return _id
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Id), _id, value)
    End Set
  End Property

  Private _Meno As String
  <Size(20)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Meno", "Meno")>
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
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Priezvisko", "Priezvisko")>
  Public Property Priezvisko() As String
    Get
      Return _Priezvisko
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Priezvisko), _Priezvisko, value)
    End Set
  End Property

  ''' <summary>
  ''' Only 5 characters, against 30 on tRALRAREXImportDomoviFunkcionari.Titul.
  ''' </summary>
  Private _Titul As String
  <Size(5)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Titul", "Titul")>
  Public Property Titul() As String
    Get
      Return _Titul
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Titul), _Titul, value)
    End Set
  End Property

  Private _Telefon As String
  ''' <summary>
  ''' Declares 200 characters, far above the 40 or 50 allowed for phone numbers on the other import
  ''' classes. A long value fits here but can exceed those limits if copied across.
  ''' </summary>
  <Size(200)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Telefon", "Telefón")>
  Public Property Telefon() As String
    Get
      Return _Telefon
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Telefon), _Telefon, value)
    End Set
  End Property

  Private _Mail As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Mail", "Mail")>
  Public Property Mail() As String
    Get
      Return _Mail
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Mail), _Mail, value)
    End Set
  End Property

  Private _LoginMeno As String
  ''' <summary>
  ''' Declares 20 characters for the login name, which is stored exactly as assigned, including its
  ''' case and any spaces.
  ''' </summary>
  <Size(20)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "LoginMeno", "Prihlasovacie meno")>
  Public Property LoginMeno() As String
    Get
      Return _LoginMeno
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(LoginMeno), _LoginMeno, value)
    End Set
  End Property

  Private _Technik As Integer
  ''' <summary>
  ''' Like ICDPH on tRALRAREXImportDodavatelia, the caption uses a literal key containing the property
  ''' name, so a rename does not update it.
  ''' </summary>
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Pro_tRALRAREXImportOsoby_Technik_Technik_Caption", "Technik")>
  Public Property Technik As Integer
    Get
      Return _Technik
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Technik), _Technik, value)
    End Set
  End Property

  ''' <summary>
  ''' Ekonom and Konatel, like Technik, are Integers rather than Booleans, so any whole number is
  ''' accepted and an unset value reads 0. None of the three has a ShowInGrid attribute.
  ''' </summary>
  Private _Ekonom As Integer
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Ekonom", "Ekonóm")>
  Public Property Ekonom As Integer
    Get
      Return _Ekonom
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Ekonom), _Ekonom, value)
    End Set
  End Property

  Private _Konatel As Integer
  <DXDisplayName(GetType(tRALRAREXImportOsoby), "EcoSunDataRes", "Konatel", "Konateľ")>
  Public Property Konatel As Integer
    Get
      Return _Konatel
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Konatel), _Konatel, value)
    End Set
  End Property

End Class
