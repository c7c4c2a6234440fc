' Defines two XPO persistent types for the EswEFaktura application: an early live registration
' tied to an organization, and its attachments. The registration owns its attachments through the
' aggregated association EswEFakturaPredcasnaRegistracia-Prilohy, with each attachment's
' Registracia property as the other end. Setting that reference therefore places the attachment in
' the parent's Prilohy collection, and deleting a registration also deletes its attachments.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EswEFaktura)>
<NazovTabulky("Predčasná ostrá registrácia", "Predčasné ostré registrácie")>
Public Class tEswEFakturaPredcasnaRegistracia
  Inherits XPObjectObneDor

  ''' <summary>
  ''' Shared, non-persistent type slots that stay Nothing until assigned; they are not stored per
  ''' record.
  ''' </summary>
  <NonPersistent()> Public Shared EditForm As Type
  <NonPersistent()> Public Shared GridForm As Type

  Private _organizacia As tOrganizacia
  Private _zEcoSunOnline As Boolean
  Private _datumZaciatku As Nullable(Of DateTime)
  Private _poznamka As String

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' Returns the organization's name, or an empty string when no organization is set.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      If Not Me.Organizacia Is Nothing Then Return Me.Organizacia.Nazov
      Return String.Empty
    End Get
  End Property

  <ClearReference()>
  <DXDisplayNameAttribute(GetType(tEswEFakturaPredcasnaRegistracia), "EcoSunDataRes", "Organizacia", "Organizácia")>
  Public Property Organizacia As tOrganizacia
    Get
      Return _organizacia
    End Get
    Set(ByVal value As tOrganizacia)
      SetPropertyValue("Organizacia", _organizacia, value)
    End Set
  End Property

  <DXDisplayNameAttribute(GetType(tEswEFakturaPredcasnaRegistracia), "EcoSunDataRes", "ZEcoSunOnline", "EcoSun Online")>
  Public Property ZEcoSunOnline As Boolean
    Get
      Return _zEcoSunOnline
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue("ZEcoSunOnline", _zEcoSunOnline, value)
    End Set
  End Property

  <DXDisplayNameAttribute(GetType(tEswEFakturaPredcasnaRegistracia), "EcoSunDataRes", "DatumZaciatku", "Požadovaný začiatok")>
  Public Property DatumZaciatku As Nullable(Of DateTime)
    Get
      Return _datumZaciatku
    End Get
    Set(ByVal value As Nullable(Of DateTime))
      SetPropertyValue("DatumZaciatku", _datumZaciatku, value)
    End Set
  End Property

  ''' <summary>
  ''' Poznamka is an unlimited-size text column, unlike the default-sized strings.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayNameAttribute(GetType(tEswEFakturaPredcasnaRegistracia), "EcoSunDataRes", "Poznamka", "Poznámka")>
  Public Property Poznamka As String
    Get
      Return _poznamka
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Poznamka", _poznamka, value)
    End Set
  End Property

  <DXDisplayNameAttribute(GetType(tEswEFakturaPredcasnaRegistracia), "EcoSunDataRes", "Prilohy", "Prílohy")>
  <Aggregated, Association("EswEFakturaPredcasnaRegistracia-Prilohy", GetType(tEswEFakturaPredcasnaPriloha))>
  Public ReadOnly Property Prilohy As XPCollectionSun
    Get
      ' The collection from GetCollection must be an XPCollectionSun, or CType throws
      ' InvalidCastException.
      Return CType(GetCollection("Prilohy"), XPCollectionSun)
    End Get
  End Property

End Class

<Aplikacia(eAplikaciaTyp.EswEFaktura)>
<NazovTabulky("Príloha predčasnej registrácie", "Prílohy predčasných registrácií")>
Public Class tEswEFakturaPredcasnaPriloha
  Inherits tPrilohaNpBase

  ''' <summary>
  ''' Shared and non-persistent, like the form slots on the registration type.
  ''' </summary>
  <NonPersistent()> Public Shared EditForm As Type

  Private _registracia As tEswEFakturaPredcasnaRegistracia

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  ''' <summary>
  ''' The association name must match the one on Prilohy character for character, or XPO cannot pair
  ''' the two ends.
  ''' </summary>
  <Association("EswEFakturaPredcasnaRegistracia-Prilohy")>
  <ShowInGrid(InGrid.Change + InGrid.Export)>
  Public Property Registracia As tEswEFakturaPredcasnaRegistracia
    Get
      Return _registracia
    End Get
    Set(ByVal value As tEswEFakturaPredcasnaRegistracia)
      SetPropertyValue("Registracia", _registracia, value)
    End Set
  End Property

End Class
