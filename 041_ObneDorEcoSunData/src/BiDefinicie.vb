' Defines a fixed set of BI overview definitions. Each class derives from BiPrehladDefinicia and
' supplies a display title, the entity type to query, a DevExpress filter criterion, an
' application kind and an overview type code. Each constructor passes its tBiPrehlad record to the
' base class. Most classes set these values with constant property initializers, while BiUser
' works out its entity type and title each time they are read. Three definitions turn on Parametre
' and build their criteria through helper calls on every read.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' A user-defined overview whose table is not fixed, so its title and entity type are computed on
''' each read instead of being set once.
''' </summary>
Public Class BiUser
  Inherits BiPrehladDefinicia

  ''' <summary>
  ''' Criteria and Aplikacia have no initializer, so they keep their defaults: Nothing for the
  ''' criterion, which DevExpress treats as no filter, and the enum's default value.
  ''' </summary>
  Public Overrides ReadOnly Property Criteria As DevExpress.Data.Filtering.CriteriaOperator
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp

  Public Overrides ReadOnly Property Tabulka() As Type
    Get
      ' Not cached, so each read calls DajTypTabulky again, and Nazov below follows whatever type
      ' it returns.
      Return BiPrehlad.DajTypTabulky()
    End Get
  End Property

  Public Overrides ReadOnly Property Nazov As String
    Get
      ' Produces "Vlastný prehľad - " followed by the singular name of Tabulka, looked up through
      ' Uow, so Uow must be usable whenever the title is read.
      Return "Vlastný prehľad" & " - " & oAplikaciaData.NazovTabulky(Uow, Tabulka, eTypSlova.Jednotne)
    End Get
  End Property

  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
    ' Typ is a read-only auto-property, so the constructor assigns it through its backing field
    ' _Typ; until this line runs, Typ reads as the enum default.
    _Typ = eBiPrehladTyp.User
  End Sub
End Class

Public Class BiOasis1
  Inherits BiPrehladDefinicia

  ''' <summary>
  ''' VB runs auto-property initializers after MyBase.New returns, so any read of these overrides
  ''' during the base constructor would still see Nothing or the defaults.
  ''' </summary>
  Public Overrides ReadOnly Property Nazov As String = "Prehľad tržieb a marže"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tPolFS)
  ''' <summary>
  ''' eTpoh.VE binds to the ? placeholder, so only tPolFS lines whose DokladFS has that Tpoh pass
  ''' the filter; the string is parsed once per instance.
  ''' </summary>
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh = ?", eTpoh.VE)
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Oasis1

  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiOasis2
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Stav pohľadávok FV"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tSaldoPol)
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Oasis2
  ''' <summary>
  ''' Starts as True but stays writable, unlike the read-only members around it.
  ''' </summary>
  Public Overrides Property Parametre As Boolean = True
  Public Overrides ReadOnly Property Criteria As DevExpress.Data.Filtering.CriteriaOperator
    Get
      ' Unlike the parsed filters, DajCriteriaSaldo rebuilds this criterion on every read, here
      ' for the FaktúryVystavené agenda of tSaldoPol.
      Return DajCriteriaSaldo(eSaldoAgenda.FaktúryVystavené)
    End Get
  End Property

  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiOasis3
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Stav záväzkov FD"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tSaldoPol)
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Oasis3
  Public Overrides Property Parametre As Boolean = True
  Public Overrides ReadOnly Property Criteria As DevExpress.Data.Filtering.CriteriaOperator
    Get
      ' Uses the same tSaldoPol table and helper as BiOasis2; only the agenda, FaktúryPrijaté,
      ' differs.
      Return DajCriteriaSaldo(eSaldoAgenda.FaktúryPrijaté)
    End Get
  End Property

  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiOasis4
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Stav skladu"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tKarta)
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS
  Public Overrides Property Parametre As Boolean = True
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Oasis4

  Public Overrides ReadOnly Property Criteria As DevExpress.Data.Filtering.CriteriaOperator
    Get
      ' Rebuilt on each read by DajCriteriaStavKDatumu rather than fixed at construction.
      Return DajCriteriaStavKDatumu()
    End Get
  End Property

  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiOasis7
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Prehľad nákupu"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tPolFS)
  ''' <summary>
  ''' Same table and filter shape as BiOasis1, but bound to eTpoh.PE instead of VE, so the two
  ''' overviews split tPolFS lines by Tpoh.
  ''' </summary>
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladFS.Tpoh = ?", eTpoh.PE)
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Oasis7

  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiOasis8
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Všetky pohyby"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tPolFS)
  ''' <summary>
  ''' A Nothing criterion leaves tPolFS unfiltered, so every line appears whatever its Tpoh.
  ''' </summary>
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = Nothing
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Oasis8

  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

''' <summary>
''' This definition and each one below it targets OASIS_POKLADNA and has no filter; they differ only
''' in title, entity type and Typ.
''' </summary>
Public Class BiDph1
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Prehľad DPH"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tDph)
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = Nothing
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS_POKLADNA
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.DPH1
  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiEcoSun1
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Prehľad úloh"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tUloha)
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = Nothing
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS_POKLADNA
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.EcoSun1
  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiEcoSun2
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Prehľad prípadov"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tPripad)
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = Nothing
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS_POKLADNA
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.EcoSun2
  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiEcoSun3
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Výkaz prác"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tPraca)
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = Nothing
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS_POKLADNA
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.EcoSun3
  Public Sub New(Prehlad As tBiPrehlad)
    MyBase.New(Prehlad)
  End Sub
End Class

Public Class BiPam9
  Inherits BiPrehladDefinicia
  Public Overrides ReadOnly Property Nazov As String = "Dochádzka"
  Public Overrides ReadOnly Property Tabulka As Type = GetType(tDochadzkaSumar)
  Public Overrides ReadOnly Property Criteria As CriteriaOperator = Nothing
  Public Overrides ReadOnly Property Aplikacia As eAplikaciaTyp = eAplikaciaTyp.OASIS_POKLADNA
  Public Overrides ReadOnly Property Typ As eBiPrehladTyp = eBiPrehladTyp.Pam9
  Public Sub New(Prehlad As tBiPrehlad)
    ' As in every class here, the constructor only forwards the record, and all overview settings
    ' come from the overridden properties.
    MyBase.New(Prehlad)
  End Sub
End Class
