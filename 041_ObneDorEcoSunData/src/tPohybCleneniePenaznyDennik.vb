' Defines a persisted code-list entry for one kind of cash-journal movement, holding its code,
' name, column (StlpecPohybu), income/expense category (PrijemVydaj) and a VAT flag. Each writable
' property stores into its private field through SetPropertyValue, so every change reaches
' OnChanged, where picking a column fills in the matching category. Two read-only properties are
' computed from XPO persistent-alias expressions over the stored fields: one joins code and name,
' the other folds the category into three groups.
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' DruhPohybu is the only property listed in KeyPropertyForImport.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pohyby Peňažný denník", "Pohyby Peňažný denník")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<KeyPropertyForImport(New String() {"DruhPohybu"})>
Public Class tPohybCleneniePenaznyDennik
  Inherits XpoEcoSunRocna

  ''' <summary>
  ''' Shared across all instances and marked NonPersistent, so these Type slots are never stored
  ''' with a record.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type
  <NonPersistent>
  Public Shared GridForm As Type

  Private _druhPohybu As String
  Private _nazovPohybu As String
  Private _stlpecPohybu As eJUpohyb
  Private _prijemVydaj As eJUprijmyVydavky
  Private _dphPohybu As Boolean

  ''' <summary>
  ''' Every new instance registers a new tPohybCleneniePenaznyDennikValidator through
  ''' ValidatorGlobal.PridajValidator and hands the result to InitValidator.
  ''' </summary>
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
    MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tPohybCleneniePenaznyDennikValidator()))
  End Sub

  <ShowInGrid(InGrid.Nie)>
  <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DruhNazov", "Druh + názov pohybu")>
  <PersistentAlias("DruhPohybu + ' - ' + NazovPohybu")>
  Public ReadOnly Property DruhNazov As String
    Get
      ' EvaluateAlias computes the PersistentAlias expression above, so DruhPohybu "10" and
      ' NazovPohybu "Tržba" give "10 - Tržba".
      Return CStr(MyBase.EvaluateAlias("DruhNazov"))
    End Get
  End Property

  <DXDisplayName(GetType(tPohybCleneniePenaznyDennik), "EcoSunDataRes", "Druh pohybu", "Druh pohybu")>
  <ShowInGrid(InGrid.Nie)>
  Public Property DruhPohybu As String
    Get
      Return _druhPohybu
    End Get
    Set(value As String)
      MyBase.SetPropertyValue(Of String)("DruhPohybu", _druhPohybu, value)
    End Set
  End Property

  <DXDisplayName(GetType(tPohybCleneniePenaznyDennik), "EcoSunDataRes", "NazovPohybu", "Názov pohybu")>
  <Nekopirovat>
  Public Property NazovPohybu As String
    Get
      Return _nazovPohybu
    End Get
    Set(value As String)
      MyBase.SetPropertyValue(Of String)("NazovPohybu", _nazovPohybu, value)
    End Set
  End Property

  <DXDisplayName(GetType(tPohybCleneniePenaznyDennik), "EcoSunDataRes", "StlpecPohybu", "Stĺpec pohybu")>
  <Nekopirovat>
  Public Property StlpecPohybu As eJUpohyb
    Get
      Return _stlpecPohybu
    End Get
    Set(value As eJUpohyb)
      ' The name string passed here is what OnChanged compares against, so it must stay exactly
      ' "StlpecPohybu" or the automatic category assignment stops firing.
      MyBase.SetPropertyValue(Of eJUpohyb)("StlpecPohybu", _stlpecPohybu, value)
    End Set
  End Property

  <DXDisplayName(GetType(tPohybCleneniePenaznyDennik), "EcoSunDataRes", "PrijemVydaj", "Príjmy / výdavky")>
  <Nekopirovat>
  Public Property PrijemVydaj As eJUprijmyVydavky
    Get
      Return _prijemVydaj
    End Get
    Set(value As eJUprijmyVydavky)
      MyBase.SetPropertyValue(Of eJUprijmyVydavky)("PrijemVydaj", _prijemVydaj, value)
    End Set
  End Property

  <DXDisplayName(GetType(tPohybCleneniePenaznyDennik), "EcoSunDataRes", "DphPohybu", "DPH pohybu")>
  <Nekopirovat>
  Public Property DphPohybu As Boolean
    Get
      Return _dphPohybu
    End Get
    Set(value As Boolean)
      MyBase.SetPropertyValue(Of Boolean)("DphPohybu", _dphPohybu, value)
    End Set
  End Property

  ''' <summary>
  ''' The alias maps the stored PrijemVydaj number: 1 or 2 gives 2, 3 or 4 gives 1, anything else
  ''' gives 0, so PrijemVydaj 3 yields PV 1. The result is cast straight to eJUPV, so that enum's
  ''' values must line up with 0, 1 and 2.
  ''' </summary>
  <PersistentAlias("iif(PrijemVydaj=1 or PrijemVydaj=2, 2, iif(PrijemVydaj=3 or PrijemVydaj=4, 1, 0))")>
  <ShowInGrid(InGrid.Ano)>
  Public ReadOnly Property PV As eJUPV
    Get
      Return CType(MyBase.EvaluateAlias("PV"), eJUPV)
    End Get
  End Property

  <DXDisplayName(GetType(tPohybCleneniePenaznyDennik), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      ' VB's & treats Nothing as an empty string, so a record with no name logs as the code
      ' followed by a trailing space.
      Return DruhPohybu & " " & NazovPohybu
    End Get
  End Property

  Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
    ' The base handler runs first, so its change handling still happens when application logic is
    ' switched off.
    MyBase.OnChanged(propertyName, oldValue, newValue)
    ' With AplikacnaLogikaVypnuta set, no category is derived and PrijemVydaj keeps whatever value
    ' it was given.
    If MyBase.AplikacnaLogikaVypnuta Then Return
    If propertyName = "StlpecPohybu" Then
      ' Each listed column implies one category, e.g. Zasoby_18 sets
      ' VydavkyOdpocitatelneOdZakladuDane; a column not listed leaves PrijemVydaj unchanged.
      ' Assigning PrijemVydaj re-enters OnChanged with "PrijemVydaj", which this method ignores,
      ' so there is no loop.
      Select Case StlpecPohybu
        Case eJUpohyb.PredajTovaru_14
          PrijemVydaj = eJUprijmyVydavky.PrijmyZvysujuceZakladDane
        Case eJUpohyb.PredajVyrobkovAsluzieb_15
          PrijemVydaj = eJUprijmyVydavky.PrijmyZvysujuceZakladDane
        Case eJUpohyb.InePovysujuce_16
          PrijemVydaj = eJUprijmyVydavky.PrijmyZvysujuceZakladDane
        Case eJUpohyb.Zasoby_18
          PrijemVydaj = eJUprijmyVydavky.VydavkyOdpocitatelneOdZakladuDane
        Case eJUpohyb.Sluzby_19
          PrijemVydaj = eJUprijmyVydavky.VydavkyOdpocitatelneOdZakladuDane
        Case eJUpohyb.Mzdy_20
          PrijemVydaj = eJUprijmyVydavky.VydavkyOdpocitatelneOdZakladuDane
        Case eJUpohyb.PlatbyDoFondov_21
          PrijemVydaj = eJUprijmyVydavky.VydavkyOdpocitatelneOdZakladuDane
        Case eJUpohyb.OstatneVydavky_22
          PrijemVydaj = eJUprijmyVydavky.VydavkyOdpocitatelneOdZakladuDane
        Case eJUpohyb.TvorbaSocialnehoFondu_23
          PrijemVydaj = eJUprijmyVydavky.VydavkyOdpocitatelneOdZakladuDane
        Case eJUpohyb.ZdanenePriZdrojiZrazkou_24
          PrijemVydaj = eJUprijmyVydavky.PrijmyNezvysujuceZakladDane
        Case eJUpohyb.DPH_25
          PrijemVydaj = eJUprijmyVydavky.PrijmyNezvysujuceZakladDane
        Case eJUpohyb.UveryDotacieDaryVklady_26
          PrijemVydaj = eJUprijmyVydavky.PrijmyNezvysujuceZakladDane
        Case eJUpohyb.SocialnyFondTvorba_27
          PrijemVydaj = eJUprijmyVydavky.PrijmyNezvysujuceZakladDane
        Case eJUpohyb.NakupInvesticFinancMajetku_28
          PrijemVydaj = eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane
        Case eJUpohyb.PlatbaDaneZprijmu_29
          PrijemVydaj = eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane
        Case eJUpohyb.PlatbaDPH_30
          PrijemVydaj = eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane
        Case eJUpohyb.SpotrebaDaryRezerva_31
          PrijemVydaj = eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane
        Case eJUpohyb.SocialnyFondCerpanie_32
          PrijemVydaj = eJUprijmyVydavky.VydavkyNeodpocitatelneOdZakladuDane
        Case eJUpohyb.PriebeznaPolozka
          PrijemVydaj = eJUprijmyVydavky.PriebeznaPolozka
        Case eJUpohyb.Rozuctovanie
          PrijemVydaj = eJUprijmyVydavky.Rozuctovanie
        Case eJUpohyb.SocialnyFondNevykazovany
          PrijemVydaj = eJUprijmyVydavky.SocialnyFondNevykazovany
      End Select
      ' EndEdit runs after every StlpecPohybu change, including when no case matched.
      Me.EndEdit()
    End If
  End Sub

End Class
