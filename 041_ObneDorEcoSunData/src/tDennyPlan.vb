' Defines a persisted XPO business object for one daily plan: a date, a tHS reference, three text
' fields with no size limit, and a collection of tDennyPlanPol rows that the plan owns. Every
' setter goes through SetPropertyValue, so XPO tracks each change before the object is saved.
' Validation is set up inside the constructor, so every instance gets a validator as soon as it is
' created.
Imports System.ComponentModel

Imports DevExpress.Xpo
Imports System.Xml.Serialization
Imports System.ComponentModel.Design
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' Denný plán 
''' </summary>
<NazovTabulky("Denný plán", "Denné plány")>
<Aplikacia(eAplikaciaTyp.DennyPlan)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tDennyPlan
  Inherits XpoEcoSun

  ''' <summary>
  ''' Shared Type slots hold one value for all instances, and the attribute keeps XPO from treating
  ''' them as columns.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type

  <NonPersistent>
  Public Shared GridForm As Type

  Public Sub New(session As Session)
    MyBase.New(session)
    ' Each construction creates a new tDennyPlanValidator and hands it to
    ' ValidatorGlobal.PridajValidator, then passes that call's result to InitValidator.
    InitValidator(ValidatorGlobal.PridajValidator(New tDennyPlanValidator))
  End Sub


  Private _datum As Date
  <DXDisplayName(GetType(tDennyPlan), "EcoSunDataRes", "Datum", "Dátum")>
  Public Property Datum As Date
    Get
      Return _datum
    End Get
    Set(value As Date)
      ' Using NameOf keeps the notified property name correct if the property is renamed.
      SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
    End Set
  End Property


  Private _hS As tHS
  <DXDisplayName(GetType(tDennyPlan), "EcoSunDataRes", "HS", "Hospodárske stredisko")>
  Public Property HS As tHS
    Get
      Return _hS
    End Get
    Set(value As tHS)
      SetPropertyValue(Of tHS)(NameOf(HS), _hS, value)
    End Set
  End Property

  Private _pracovniciDV As String
  ''' <summary>
  ''' Unlimited size maps these three texts to an unbounded text column rather than a fixed-length
  ''' one.
  ''' </summary>
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tDennyPlan), "EcoSunDataRes", "PracovniciDV", "Pracovníci DV")>
  Public Property PracovniciDV As String
    Get
      Return _pracovniciDV
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(PracovniciDV), _pracovniciDV, value)
    End Set
  End Property

  Private _pracovniciPN As String
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tDennyPlan), "EcoSunDataRes", "PracovniciPN", "Pracovníci PN")>
  Public Property PracovniciPN As String
    Get
      Return _pracovniciPN
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(PracovniciPN), _pracovniciPN, value)
    End Set
  End Property

  Private _pracovniciCN As String
  <Size(SizeAttribute.Unlimited)>
  <DXDisplayName(GetType(tDennyPlan), "EcoSunDataRes", "PracovniciCN", "Pracovníci ČN")>
  Public Property PracovniciCN As String
    Get
      Return _pracovniciCN
    End Get
    Set(value As String)
      SetPropertyValue(Of String)(NameOf(PracovniciCN), _pracovniciCN, value)
    End Set
  End Property


  ''' <summary>
  ''' Aggregated makes the items part of the plan, so XPO deletes them together with it. The
  ''' association name must match the one declared on tDennyPlanPol.
  ''' </summary>
  <Aggregated>
  <Association("DennyPlan-Polozky", GetType(tDennyPlanPol))>
  Public Overridable ReadOnly Property Polozky As XPCollectionSun
    Get
      Return CType(GetCollection(NameOf(Polozky)), XPCollectionSun)
    End Get
  End Property


  Public Overrides ReadOnly Property LogString As String
    Get
      ' This always returns an empty string, so the plan adds no text to whatever reads LogString.
      Return String.Empty
    End Get
  End Property

End Class
