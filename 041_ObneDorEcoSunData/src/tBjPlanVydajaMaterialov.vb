' Defines a persisted XPO record of the EcoSun data set that holds one planned material issue: the
' date, the material card, the department, and decimal quantities for stock on the line,
' production result, stock taken from the warehouse and material issued. Every stored property
' reads and writes through XPO's name-keyed property store, not its private field. Two read-only
' properties, LineStock and LineStockPrveho, are persistent aliases computed from the stored
' quantities, which XPO can evaluate in memory or in queries. No validation, defaults or save
' hooks are defined here.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel

Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Attributes tie the class to the EcoSun application type and give the singular and plural
''' captions used for the table.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Plán výdaja materiálu", "Plán výdaja materiálov")>
Public Class tBjPlanVydajaMaterialov : Inherits XpoEcoSunRocna

  ''' <summary>
  ''' Objects must be created in a UnitOfWorkEcoSun; the constructor only hands it to the base
  ''' class.
  ''' </summary>
  Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)

  End Sub

#Region " property Datum (DateTime) "

  Private _datum As DateTime
  ''' <summary>
  ''' Dátum
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "Datum", "Dátum")>
  Public Property Datum As DateTime
    Get
      ' GetPropertyValue looks the value up by property name; NameOf keeps that key in step with
      ' the property if it is renamed.
      Return GetPropertyValue(Of DateTime)(NameOf(Datum))
    End Get
    Set(ByVal value As DateTime)
      ' SetPropertyValue by name records the new value and raises XPO's change notification, which
      ' marks the object as modified for the next commit.
      SetPropertyValue(Of DateTime)(NameOf(Datum), value)
    End Set
  End Property

#End Region

#Region " property MaterialPotreba (decimal) "

  Private _MaterialPotreba As Decimal
  ''' <summary>
  ''' Potreba materiálu
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "MaterialPotreba", "Potreba materiálu")>
  Public Property MaterialPotreba As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(MaterialPotreba))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(MaterialPotreba), value)
    End Set
  End Property

#End Region

#Region " property Material (tKarta) "

  Private _Material As tKarta
  ''' <summary>
  ''' Materiál
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "Material", "Materiál")>
  Public Property Material As tKarta
    Get
      ' Material is a reference to another persisted tKarta object; the getter returns Nothing
      ' when none is assigned.
      Return GetPropertyValue(Of tKarta)(NameOf(Material))
    End Get
    Set(ByVal value As tKarta)
      SetPropertyValue(Of tKarta)(NameOf(Material), value)
    End Set
  End Property

#End Region

#Region " property Oddelenie (tStupenPravo) "

  Private _oddelenie As tStupenPravo
  ''' <summary>
  ''' Oddelenie
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                 "Oddelenie", "Oddelenie")>
  Public Property Oddelenie As tStupenPravo
    Get
      Return GetPropertyValue(Of tStupenPravo)(NameOf(Oddelenie))
    End Get
    Set(ByVal value As tStupenPravo)
      SetPropertyValue(Of tStupenPravo)(NameOf(Oddelenie), value)
    End Set
  End Property

#End Region

#Region " property StavNaLinke (Decimal) "

  Private _StavNaLinke As Decimal
  ''' <summary>
  ''' Stav na linke
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "StavNaLinke", "Stav na linke")>
  Public Property StavNaLinke As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(StavNaLinke))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(StavNaLinke), value)
    End Set
  End Property

#End Region

#Region " property StavNaLinkePrveho (Decimal) "

  Private _StavNaLinkePrveho As Decimal
  ''' <summary>
  ''' Stav na linke od 1.
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "StavNaLinkePrveho", "Stav na linke od 1.")>
  Public Property StavNaLinkePrveho As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(StavNaLinkePrveho))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(StavNaLinkePrveho), value)
    End Set
  End Property

#End Region

#Region " property VysledokVyroby (Decimal) "

  Private _VysledokVyroby As Decimal
  ''' <summary>
  ''' Výsledok výroby
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "VysledokVyroby", "Výsledok výroby")>
  Public Property VysledokVyroby As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(VysledokVyroby))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(VysledokVyroby), value)
    End Set
  End Property

#End Region

#Region " property MnozstvoZoSkladu (Decimal) "

  Private _MnozstvoZoSkladu As Decimal
  ''' <summary>
  ''' Materiál zobratý zo skladu
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "MnozstvoZoSkladu", "Materiál zobratý zo skladu")>
  Public Property MnozstvoZoSkladu As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(MnozstvoZoSkladu))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(MnozstvoZoSkladu), value)
    End Set
  End Property

#End Region

#Region " property VydajMaterialu (Decimal) "

  Private _VydajMaterialu As Decimal
  ''' <summary>
  ''' Výdaj materiálu
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "VydajMaterialu", "Výdaj materiálu")>
  Public Property VydajMaterialu As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(VydajMaterialu))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(VydajMaterialu), value)
    End Set
  End Property

#End Region

#Region " property Resin (Boolean) "

  Private _Resin As Boolean
  <DXDisplayName(GetType(tUploadMaterialov), "EcoSunDataRes",
                  "Resin", "Resin")>
  Public Property Resin As Boolean
    Get
      ' No default is set for this flag, so new records start as False.
      Return GetPropertyValue(Of Boolean)(NameOf(Resin))
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue(Of Boolean)(NameOf(Resin), value)
    End Set
  End Property

#End Region

#Region " property Chybajuce (Decimal) "

  Private _Chybajuce As Decimal
  ''' <summary>
  ''' Chýbajúce
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "Chybajuce", "Chýbajuce")>
  Public Property Chybajuce As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(Chybajuce))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(Chybajuce), value)
    End Set
  End Property

#End Region

#Region " property VydanyMaterial (Decimal) "

  Private _VydanyMaterial As Decimal
  ''' <summary>
  ''' Vydaný materiál
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "VydanyMaterial", "Vydaný materiál")>
  Public Property VydanyMaterial As Decimal
    Get
      Return GetPropertyValue(Of Decimal)(NameOf(VydanyMaterial))
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)(NameOf(VydanyMaterial), value)
    End Set
  End Property

#End Region

#Region " property LineStock (Decimal) "

  ''' <summary>
  ''' Stav materiálu na linke
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "LineStock", "Stav materiálu na linke")>
  <PersistentAlias("StavNaLinke + VydanyMaterial - VysledokVyroby")>
  Public ReadOnly Property LineStock As Decimal
    Get
      ' EvaluateAlias computes the PersistentAlias expression from the current values, and CDec
      ' converts the boxed result. For example, StavNaLinke 100, VydanyMaterial 40 and
      ' VysledokVyroby 30 give 100 + 40 - 30 = 110.
      Return CDec(EvaluateAlias(NameOf(LineStock)))
    End Get
  End Property

#End Region

#Region " property LineStockPrveho (Decimal) "

  ''' <summary>
  ''' Stav materiálu na linke od 1.
  ''' </summary>
  <DXDisplayName(GetType(tBjPlanVydajaMaterialov), "EcoSunDataRes",
                  "LineStockPrveho", "Stav materiálu na linke od 1.")>
  <PersistentAlias("StavNaLinkePrveho + VydanyMaterial - VysledokVyroby")>
  Public ReadOnly Property LineStockPrveho As Decimal
    Get
      ' This uses the same formula as LineStock but starts from StavNaLinkePrveho. With
      ' StavNaLinkePrveho 80, 40 issued and 30 produced, the result is 90.
      Return CDec(EvaluateAlias(NameOf(LineStockPrveho)))
    End Get
  End Property

#End Region

  Public Overrides ReadOnly Property LogString As String
    Get
      ' The record contributes an empty string as its change-log text.
      Return ""
    End Get
  End Property

End Class
