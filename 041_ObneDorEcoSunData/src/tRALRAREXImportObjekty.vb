' Holds one object record in memory: a string identifier, street, city and postal code, plus three
' integer fields, TechnikId, EkonomId and KonatelId. The class is marked NonPersistent and
' inherits XPLiteObject, so XPO maps no table for it. The constructors only bind the object to a
' session. Every setter stores its value through SetPropertyValue without checking length.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<NonPersistent>
Public Class tRALRAREXImportObjekty
  Inherits XPLiteObject

  Public Sub New(ByVal lSession As Session)
    MyBase.New(lSession)
  End Sub

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' An Integer row key that reads 0 until assigned. It is separate from the string IdObjektu
  ''' below.
  ''' </summary>
  Private _id As Integer
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "Id", "Id")>
  Public Property Id() As Integer
    Get
      Return _id
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(Id), _id, value)
    End Set
  End Property

  ''' <summary>
  ''' A String key, unlike the Integer IdObjektu on tRALRAREXImportDomoviFunkcionari. Leading zeros and
  ''' letters are kept as given.
  ''' </summary>
  Private _idObjektu As String
  <Size(15)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "IdObjektu", "Id objektu")>
  Public Property IdObjektu() As String
    Get
      Return _idObjektu
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(IdObjektu), _idObjektu, value)
    End Set
  End Property

  Private _Ulica As String
  ''' <summary>
  ''' Ulica and Mesto declare 50 characters each, the same as on tRALRAREXImportDodavatelia.
  ''' </summary>
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "Ulica", "Ulica")>
  Public Property Ulica() As String
    Get
      Return _Ulica
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Ulica), _Ulica, value)
    End Set
  End Property

  Private _Mesto As String
  <Size(50)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "Mesto", "Mesto")>
  Public Property Mesto() As String
    Get
      Return _Mesto
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(Mesto), _Mesto, value)
    End Set
  End Property

  ''' <summary>
  ''' Same five-character limit as PSC on tRALRAREXImportDodavatelia.
  ''' </summary>
  Private _PSC As String
  <Size(5)>
  <ShowInGrid(InGrid.Show)>
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "PSC", "PSČ")>
  Public Property PSC() As String
    Get
      Return _PSC
    End Get
    Set(ByVal value As String)
      SetPropertyValue(Of String)(NameOf(PSC), _PSC, value)
    End Set
  End Property

  ''' <summary>
  ''' TechnikId, EkonomId and KonatelId are plain integers, not object references, so XPO loads no
  ''' related object for them, and an unset one reads 0. None of the three has a ShowInGrid
  ''' attribute, and each caption equals its property name. tRALRAREXImportOsoby has Integer
  ''' properties with the same names minus the Id suffix.
  ''' </summary>
  Private _TechnikId As Integer
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "TechnikId", "TechnikId")>
  Public Property TechnikId() As Integer
    Get
      Return _TechnikId
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(TechnikId), _TechnikId, value)
    End Set
  End Property

  Private _EkonomId As Integer
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "EkonomId", "EkonomId")>
  Public Property EkonomId() As Integer
    Get
      Return _EkonomId
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(EkonomId), _EkonomId, value)
    End Set
  End Property

  Private _KonatelId As Integer
  <DXDisplayName(GetType(tRALRAREXImportObjekty), "EcoSunDataRes", "KonatelId", "KonatelId")>
  Public Property KonatelId() As Integer
    Get
      Return _KonatelId
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(Of Integer)(NameOf(KonatelId), _KonatelId, value)
    End Set
  End Property

End Class
