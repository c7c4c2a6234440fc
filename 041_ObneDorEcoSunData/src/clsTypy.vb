' Defines XPO business objects: one persistent row that splits a movement line (tPolFS) across
' storage positions, and three non-persistent row types filled by other code for grids and
' reports. The persistent row converts its own quantities into the parent line's second unit by
' ratio. It reads pre-edit values through GetOldValue, so its Pred properties can be compared with
' the current ones. It also lazily finds, or creates, the tKartaStavPozicia record for its card
' and position, caching the result in private properties. The three non-persistent classes only
' hold values; apart from one alias, they compute nothing.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering

''' <summary>
''' Persistent row on the "PolFS-Pozicie" association: incoming and outgoing quantities of one
''' tPolFS for one SkladovaPozicia. Every computed property dereferences PolFS without a check, so
''' reading them on a row with no parent throws NullReferenceException.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pohyb - sklad.pozícia", "Pohyby - sklad.pozície")>
Public Class tPolFsSkladovaPozicia
  Inherits XpoEcoSunRocna

  ''' <summary>
  ''' Marked NonPersistent, so it is never stored and starts as False on each load; nothing in this
  ''' class reads or sets it.
  ''' </summary>
  <NonPersistent> Public Nulovane As Boolean

  Private _polFS As tPolFS

  <Association("PolFS-Pozicie")>
  Public Property PolFS() As tPolFS
    Get
      Return _polFS
    End Get
    Set(ByVal v As tPolFS)
      ' Assigning the parent also links the row into the tPolFS side of the association named
      ' above.
      SetPropertyValue(Of tPolFS)("PolFS", _polFS, v)
    End Set
  End Property

  Private _skladovaPozicia As tSkladovaPozicia
  <DXDisplayName(GetType(tPol), "EcoSunDataRes", "SkladovaPozicia", "Skladová pozícia")>
  Public Property SkladovaPozicia() As tSkladovaPozicia
    Get
      Return _skladovaPozicia
    End Get
    Set(ByVal v As tSkladovaPozicia)
      SetPropertyValue(Of tSkladovaPozicia)("SkladovaPozicia", _skladovaPozicia, v)
    End Set
  End Property

  Private _vydaj_mj As Decimal
  <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Vydaj_mj", "Výdaj MJ")>
  <FormatField(eFormatField.Mnozstvo)>
  Public Property Vydaj_mj() As Decimal
    Get
      Return _vydaj_mj
    End Get
    Set(ByVal v As Decimal)
      ' The name string must stay "Vydaj_mj", because VydajPred_mj asks GetOldValue for exactly
      ' this key; renaming one side alone makes the previous value read as 0.
      SetPropertyValue(Of Decimal)("Vydaj_mj", _vydaj_mj, v)
    End Set
  End Property

  Private _prijem_mj As Decimal
  <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Prijem_mj", "Príjem MJ")>
  <FormatField(eFormatField.Mnozstvo)>
  Public Property Prijem_mj() As Decimal
    Get
      Return _prijem_mj
    End Get
    Set(ByVal v As Decimal)
      ' Same key coupling as Vydaj_mj: PrijemPred_mj reads the old value under "Prijem_mj".
      SetPropertyValue(Of Decimal)("Prijem_mj", _prijem_mj, v)
    End Set
  End Property

  Private _mnozstvoScan As Decimal
  ''' <summary>
  ''' Stored like the other quantities, but no computed property in this class reads it.
  ''' </summary>
  <DXDisplayName(GetType(tPolFsSkladovaPozicia), "EcoSunDataRes", "MnozstvoScan", "Množstvo zo skenera")>
  Public Property MnozstvoScan() As Decimal
    Get
      Return _mnozstvoScan
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue(Of Decimal)("MnozstvoScan", _mnozstvoScan, v)
    End Set
  End Property

  <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Prijem", "Príjem")>
  <FormatField(eFormatField.Mnozstvo)>
  Public ReadOnly Property Prijem() As Decimal
    Get
      ' Scales this row's share by the parent's ratio between its two quantities. Example: parent
      ' Prijem = 24 and Prijem_mj = 2, this row Prijem_mj = 1, giving 1 * 24 / 2 = 12. Multiplying
      ' first keeps Decimal precision. A parent Prijem_mj of 0 makes the division throw
      ' DivideByZeroException.
      Return (Prijem_mj * PolFS.Prijem) / PolFS.Prijem_mj
    End Get
  End Property

  <DXDisplayName(GetType(tPol), "EcoSunDataRes", "PrijemPred", "Príjem pred")>
  <FormatField(eFormatField.Mnozstvo)>
  Public ReadOnly Property PrijemPred() As Decimal
    Get
      ' Same ratio as Prijem, but with previous values on both sides: this row's old Prijem_mj and
      ' the parent's PrijemPred / PrijemPred_mj. A zero parent PrijemPred_mj throws
      ' DivideByZeroException, which is the likely case for a parent not yet edited.
      Return (PrijemPred_mj * PolFS.PrijemPred) / PolFS.PrijemPred_mj
    End Get
  End Property

  <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Vydaj", "Výdaj")>
  <FormatField(eFormatField.Mnozstvo)>
  Public ReadOnly Property Vydaj() As Decimal
    Get
      ' Mirror of Prijem for the outgoing side. Example: parent Vydaj = 10 and Vydaj_mj = 5, row
      ' Vydaj_mj = 2, giving 2 * 10 / 5 = 4.
      Return (Vydaj_mj * PolFS.Vydaj) / PolFS.Vydaj_mj
    End Get
  End Property

  <DXDisplayName(GetType(tPol), "EcoSunDataRes", "VydajPred", "Výdaj pred")>
  <FormatField(eFormatField.Mnozstvo)>
  Public ReadOnly Property VydajPred() As Decimal
    Get
      ' Previous-value counterpart of Vydaj; it has the same zero-divisor behaviour as PrijemPred.
      Return (VydajPred_mj * PolFS.VydajPred) / PolFS.VydajPred_mj
    End Get
  End Property

  Public ReadOnly Property PrijemPred_mj() As Decimal
    Get
      ' The 0 passed to GetOldValue is the default returned when no earlier value exists; CType
      ' turns the boxed result into Decimal.
      Return CType(GetOldValue("Prijem_mj", 0), Decimal)
    End Get
  End Property

  Public ReadOnly Property VydajPred_mj() As Decimal
    Get
      ' Previous Vydaj_mj, with the same 0 default as PrijemPred_mj.
      Return CType(GetOldValue("Vydaj_mj", 0), Decimal)
    End Get
  End Property

  Public ReadOnly Property Mnozstvo() As Decimal
    Get
      ' Chooses one of four values. The global TlacitSarzeVoVedlMJ setting decides between the
      ' converted quantity (Prijem/Vydaj) and the row's own _mj quantity. The document's
      ' TpohPrijem flag decides between the incoming and outgoing side. Example: setting on and an
      ' outgoing document gives Vydaj.
      If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TlacitSarzeVoVedlMJ Then
        If PolFS.DokladFS.TpohPrijem Then
          Return Prijem
        Else
          Return Vydaj
        End If
      Else
        If PolFS.DokladFS.TpohPrijem Then
          Return Prijem_mj
        Else
          Return Vydaj_mj
        End If
      End If
    End Get
  End Property
  Public ReadOnly Property MnozstvoPred() As Decimal
    Get
      ' Same four-way choice as Mnozstvo, but over the Pred values, so the current and previous
      ' quantities always come out in the same unit for comparison.
      If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TlacitSarzeVoVedlMJ Then
        If PolFS.DokladFS.TpohPrijem Then
          Return PrijemPred
        Else
          Return VydajPred
        End If
      Else
        If PolFS.DokladFS.TpohPrijem Then
          Return PrijemPred_mj
        Else
          Return VydajPred_mj
        End If
      End If
    End Get
  End Property

  <VisibleForReport>
  Public ReadOnly Property MjPreTlac() As String
    Get
      ' Returns the unit code that matches the branch Mnozstvo takes under the same setting: the
      ' line's MJ when converted values are shown, otherwise the catalog's MJ. The ?. operators
      ' yield Nothing when MJ or Katalog is missing. PolFS itself is not null-checked.
      If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TlacitSarzeVoVedlMJ Then
        Return PolFS.MJ?.Kod
      Else
        Return PolFS.Katalog?.MJ?.Kod
      End If
    End Get
  End Property

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public ReadOnly Property SkladovaPoziciaPred() As tSkladovaPozicia
    Get
      ' Previous SkladovaPozicia; Nothing is the default when no earlier value exists.
      Return CType(GetOldValue("SkladovaPozicia", Nothing), tSkladovaPozicia)
    End Get
  End Property
  ''' <summary>
  ''' Cache for KartaStavPoziciaPred. A found record is kept for the object's lifetime, so later
  ''' changes to SkladKartaPred or SkladovaPozicia are not reflected. A Nothing result is not
  ''' cached, so the lookup repeats.
  ''' </summary>
  Private Property _KartaStavPoziciaPred As tKartaStavPozicia

  Public ReadOnly Property KartaStavPoziciaPred() As tKartaStavPozicia
    Get
      ' Uses Or rather than OrElse, so both operands are always evaluated. Returns Nothing when
      ' either the previous card or the previous position is missing.
      If PolFS.SkladKartaPred Is Nothing Or SkladovaPoziciaPred Is Nothing Then Return Nothing
      If _KartaStavPoziciaPred Is Nothing Then
        ' Plain FindObject uses the default evaluation behaviour, unlike the InTransaction search
        ' used for the current record.
        _KartaStavPoziciaPred = Uow.FindObject(Of tKartaStavPozicia)(CriteriaOperator.Parse("Karta=? and SkladovaPozicia=?", PolFS.SkladKartaPred, SkladovaPoziciaPred))
      End If
      Return _KartaStavPoziciaPred
    End Get
  End Property

  ''' <summary>
  ''' Cache for KartaStavPozicia. It is filled once per object and only refilled while it is still
  ''' Nothing.
  ''' </summary>
  Private Property _KartaStavPozicia As tKartaStavPozicia
  Public ReadOnly Property KartaStavPozicia() As tKartaStavPozicia
    Get
      ' The cache check comes first, so the database is queried, and a record possibly created, at
      ' most until one is found.
      If _KartaStavPozicia Is Nothing Then
        ' And rather than AndAlso: both sides are evaluated, and PolFS must be non-null.
        If PolFS.SkladKarta IsNot Nothing And SkladovaPozicia IsNot Nothing Then
          ' A new card takes a different path. After the in-transaction search misses, lookup is
          ' left to the shared tKartaStavPozicia.DajKartaStavPozicia with False as its last
          ' argument. No Pridaj call is made on this path.
          If PolFS.SkladKarta.NovyZaznam Then
            If _KartaStavPozicia Is Nothing Then
              _KartaStavPozicia = DajKartaStavPozicia(True)
              If _KartaStavPozicia Is Nothing Then
                _KartaStavPozicia = tKartaStavPozicia.DajKartaStavPozicia(Uow, PolFS.SkladKarta, SkladovaPozicia, False)
              End If
            End If
          Else
            If _KartaStavPozicia Is Nothing Then
              ' For a card that already exists, the search first covers objects pending in this
              ' unit of work, so a record created earlier in the same edit is reused rather than
              ' duplicated.
              _KartaStavPozicia = DajKartaStavPozicia(True)
              If _KartaStavPozicia Is Nothing Then
                ' Only Oids and AplikaciaDataEcoSun are passed, not this Uow. The follow-up search
                ' therefore uses the default behaviour and finds the row only if this call makes
                ' it visible to such a search.
                tKartaStavPozicia.PridajKartaStavPozicia(PolFS.SkladKarta.Oid, SkladovaPozicia.Oid, AplikaciaDataEcoSun)
                _KartaStavPozicia = DajKartaStavPozicia(False)
              End If
            End If
          End If
        Else
          ' Stores Nothing explicitly, so the next read tries again once both the card and the
          ' position are set.
          _KartaStavPozicia = Nothing
        End If
      End If
      Return _KartaStavPozicia
    End Get
  End Property

  ''' <summary>
  ''' With InTransaction True, XPO evaluates the criteria against both stored data and uncommitted
  ''' changes in this unit of work. With False it uses the session's default behaviour. Both forms
  ''' match on the current SkladKarta and SkladovaPozicia.
  ''' </summary>
  Private Function DajKartaStavPozicia(Optional ByVal InTransaction As Boolean = False) As tKartaStavPozicia
    If InTransaction Then
      Return Uow.FindObject(Of tKartaStavPozicia)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Karta=? and SkladovaPozicia=?", PolFS.SkladKarta, SkladovaPozicia))
    Else
      Return Uow.FindObject(Of tKartaStavPozicia)(CriteriaOperator.Parse("Karta=? and SkladovaPozicia=?", PolFS.SkladKarta, SkladovaPozicia))
    End If
  End Function
  Public Overrides ReadOnly Property LogString As String
    Get
      ' Returns an empty string when there is no parent. Otherwise it joins the line's Cislo,
      ' Nazov and the position's Nazov with spaces; SkladovaPozicia is dereferenced without a
      ' check.
      Return If(PolFS Is Nothing, "", PolFS.Cislo & " " & PolFS.Nazov & " " & SkladovaPozicia.Nazov)
    End Get
  End Property

  Protected Overrides Sub OnSaving()
    MyBase.OnSaving()
  End Sub

  Protected Overrides Sub OnDeleting()
    MyBase.OnDeleting()
  End Sub
End Class

''' <summary>
''' Non-persistent row pairing a storage position with a Stav and a Mnozstvo. Both numbers are
''' always shown in grids. Values are set by the code that builds the rows; nothing here relates
''' them.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Skladová pozícia na položke", "Skladové pozície na položke")>
<NonPersistent>
Public Class tPolozkaSkladovaPozicia
  Inherits XpoEcoSun

  Private _SkladovaPozicia As tSkladovaPozicia
  <DXDisplayName(GetType(tSkladovaPozicia), "EcoSunDataRes", "SkladovaPozicia", "Skladová pozícia")>
  Public Property SkladovaPozicia() As tSkladovaPozicia
    Get
      Return _SkladovaPozicia
    End Get
    Set(ByVal value As tSkladovaPozicia)
      ' SetPropertyValue raises change notification, so bound grids refresh even though the object
      ' is never stored.
      SetPropertyValue(Of tSkladovaPozicia)("SkladovaPozicia", _SkladovaPozicia, value)
    End Set
  End Property

  Private _stav As Decimal
  <DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "Stav", "Stav")>
  <ShowInGrid(InGrid.vzdy)>
  Public Property Stav() As Decimal
    Get
      Return _stav
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)("Stav", _stav, value)
    End Set
  End Property

  Private _mnozstvo As Decimal
  <DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
  <ShowInGrid(InGrid.vzdy)>
  Public Property Mnozstvo() As Decimal
    Get
      Return _mnozstvo
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(Of Decimal)("Mnozstvo", _mnozstvo, value)
    End Set
  End Property

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Public Overrides ReadOnly Property LogString As String
    Get
      ' Always empty, so these rows contribute no text to logging.
      Return String.Empty
    End Get
  End Property
End Class

''' <summary>
''' Non-persistent summary row holding a card's number and name, a warehouse list string and two
''' totals. It derives from XPObjectBase rather than XpoEcoSun, yet its constructor still requires a
''' UnitOfWorkEcoSun.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("tSumarPoloziekZODPFV", "Sumár položiek z objednávok")>
<NonPersistent>
Public Class tSumarPoloziekZODPFV
  Inherits XPObjectBase

  Private _cisloKarty As String
  <DXDisplayName(GetType(tSumarPoloziekZODPFV), "CisloKarty", "Číslo karty")>
  <Size(100)>
  Public Property CisloKarty() As String
    Get
      Return _cisloKarty
    End Get
    Set(ByVal value As String)
      SetPropertyValue("CisloKarty", _cisloKarty, value)
    End Set
  End Property

  Private _nazovKarty As String
  <DXDisplayName(GetType(tSumarPoloziekZODPFV), "NazovKarty", "Názov karty")>
  <Size(100)>
  Public Property NazovKarty() As String
    Get
      Return _nazovKarty
    End Get
    Set(ByVal value As String)
      SetPropertyValue("NazovKarty", _nazovKarty, value)
    End Set
  End Property

  Private _ZoznamSkladov As String
  <DXDisplayName(GetType(tSumarPoloziekZODPFV), "ZoznamSkladov", "Zoznam skladov")>
  <Size(100)>
  Public Property ZoznamSkladov() As String
    Get
      Return _ZoznamSkladov
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ZoznamSkladov", _ZoznamSkladov, value)
    End Set
  End Property

  ''' <summary>
  ''' Set by the code that fills the row; no relation to NaSkladochSpolu is enforced here.
  ''' </summary>
  Private _Objednane As Decimal
  <DXDisplayName(GetType(tSumarPoloziekZODPFV), "Objednane", "Celkové objednané množstvo")>
  Public Property Objednane() As Decimal
    Get
      Return _Objednane
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("Objednane", _Objednane, value)
    End Set
  End Property

  Private _NaSkladochSpolu As Decimal
  <DXDisplayName(GetType(tSumarPoloziekZODPFV), "NaSkladochSpolu", "Celkové množstvo na skladoch")>
  Public Property NaSkladochSpolu() As Decimal
    Get
      Return _NaSkladochSpolu
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("NaSkladochSpolu", _NaSkladochSpolu, value)
    End Set
  End Property

  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub
End Class

''' <summary>
''' Non-persistent row carrying document, payment, margin and commission figures for one source
''' line. Every property is a plain stored value set by the filling code, except UhradaNew.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("PodkladMzdyPol", "PodkladyMzdyPol")>
<NonPersistent>
Public Class tPodkladMzdyPol
  Inherits XPObjectBase

  Private _datum As Date
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Datum", "Dátum")>
  Public Property Datum() As Date
    Get
      Return _datum
    End Get
    Set(ByVal v As Date)
      SetPropertyValue("Datum", _datum, v)
    End Set
  End Property

  Private _organizacia As String
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Organizacia", "Organizácia")>
  Public Property Organizacia() As String
    Get
      Return _organizacia
    End Get
    Set(ByVal v As String)
      SetPropertyValue("Organizacia", _organizacia, v)
    End Set
  End Property

  ''' <summary>
  ''' Declared as Long, like CisloFA, so these document numbers are held as integers rather than
  ''' strings.
  ''' </summary>
  Private _cisloDL As Long
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "CisloDL", "Číslo DL")>
  Public Property CisloDL() As Long
    Get
      Return _cisloDL
    End Get
    Set(ByVal v As Long)
      SetPropertyValue("CisloDL", _cisloDL, v)
    End Set
  End Property

  Private _cisloFA As Long
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "CisloFA", "Číslo FA")>
  Public Property CisloFA() As Long
    Get
      Return _cisloFA
    End Get
    Set(ByVal v As Long)
      SetPropertyValue("CisloFA", _cisloFA, v)
    End Set
  End Property

  Private _typDokladu As String
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "TypDokladu", "Typ dokladu")>
  Public Property TypDokladu() As String
    Get
      Return _typDokladu
    End Get
    Set(ByVal v As String)
      SetPropertyValue("TypDokladu", _typDokladu, v)
    End Set
  End Property

  ''' <summary>
  ''' CisloKarty, NazovKarty and Sklad carry Size(100) but no DXDisplayName, unlike the surrounding
  ''' properties.
  ''' </summary>
  Private _cisloKarty As String
  <Size(100)>
  Public Property CisloKarty() As String
    Get
      Return _cisloKarty
    End Get
    Set(ByVal v As String)
      SetPropertyValue("CisloKarty", _cisloKarty, v)
    End Set
  End Property

  Private _nazovKarty As String
  <Size(100)>
  Public Property NazovKarty() As String
    Get
      Return _nazovKarty
    End Get
    Set(ByVal v As String)
      SetPropertyValue("NazovKarty", _nazovKarty, v)
    End Set
  End Property

  Private _sklad As String
  <Size(100)>
  Public Property Sklad() As String
    Get
      Return _sklad
    End Get
    Set(ByVal v As String)
      SetPropertyValue("Sklad", _sklad, v)
    End Set
  End Property

  Private _zaklad As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Zaklad", "Základ")>
  Public Property Zaklad() As Decimal
    Get
      Return _zaklad
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Zaklad", _zaklad, v)
    End Set
  End Property

  Private _Celkom As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Celkom", "Celkom")>
  Public Property Celkom() As Decimal
    Get
      Return _Celkom
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Celkom", _Celkom, v)
    End Set
  End Property

  Private _obrat As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Obrat", "Obrat")>
  Public Property Obrat() As Decimal
    Get
      Return _obrat
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Obrat", _obrat, v)
    End Set
  End Property

  Private _obchodnik As String
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Obchodnik", "Obchodník")>
  Public Property Obchodnik() As String
    Get
      Return _obchodnik
    End Get
    Set(ByVal v As String)
      SetPropertyValue("Obchodnik", _obchodnik, v)
    End Set
  End Property

  Private _kategoria As String
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Kategoria", "Kategória")>
  Public Property Kategoria() As String
    Get
      Return _kategoria
    End Get
    Set(ByVal v As String)
      SetPropertyValue("Kategoria", _kategoria, v)
    End Set
  End Property

  Private _kategoria2 As String
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Kategoria2", "Kategória 2")>
  Public Property Kategoria2() As String
    Get
      Return _kategoria2
    End Get
    Set(ByVal v As String)
      SetPropertyValue("Kategoria2", _kategoria2, v)
    End Set
  End Property

  Private _sumaPred As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "SumaPred", "Suma pred.")>
  Public Property SumaPred() As Decimal
    Get
      Return _sumaPred
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("SumaPred", _sumaPred, v)
    End Set
  End Property

  Private _uhradene As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Uhradene", "Uhradené")>
  Public Property Uhradene() As Decimal
    Get
      Return _uhradene
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Uhradene", _uhradene, v)
    End Set
  End Property

  Private _datumPoslUhr As Date
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "DatumPoslUhr", "Dátum posl. úhr.")>
  Public Property DatumPoslUhr() As Date
    Get
      Return _datumPoslUhr
    End Get
    Set(ByVal v As Date)
      SetPropertyValue("DatumPoslUhr", _datumPoslUhr, v)
    End Set
  End Property

  Private _uhradaNaPol As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "UhradaNaPol", "Úhrada na pol.")>
  Public Property UhradaNaPol() As Decimal
    Get
      Return _uhradaNaPol
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("UhradaNaPol", _uhradaNaPol, v)
    End Set
  End Property

  Private _marzaNew As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "MarzaNew", "Marža pre províziu")>
  Public Property MarzaNew() As Decimal
    Get
      Return _marzaNew
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("MarzaNew", _marzaNew, v)
    End Set
  End Property

  Private _marzaFa As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "MarzaFa", "Marža Fa")>
  Public Property MarzaFa() As Decimal
    Get
      Return _marzaFa
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("MarzaFa", _marzaFa, v)
    End Set
  End Property

  Private _marza As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Marza", "Marža")>
  Public Property Marza() As Decimal
    Get
      Return _marza
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Marza", _marza, v)
    End Set
  End Property

  Private _priemernaCena As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "PriemernaCena", "Priemerná cena")>
  Public Property PriemernaCena() As Decimal
    Get
      Return _priemernaCena
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("PriemernaCena", _priemernaCena, v)
    End Set
  End Property

  ''' <summary>
  ''' No DXDisplayName here, unlike the margin fields around it. The value is only held; nothing in
  ''' this class combines it with Marza or PriemernaCena.
  ''' </summary>
  Private _naklady As Decimal
  Public Property Naklady() As Decimal
    Get
      Return _naklady
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Naklady", _naklady, v)
    End Set
  End Property

  Private _marzaPred As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "MarzaPred", "Marža pred.")>
  Public Property MarzaPred() As Decimal
    Get
      Return _marzaPred
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("MarzaPred", _marzaPred, v)
    End Set
  End Property

  ''' <summary>
  ''' Held as given; Provizia is not computed from it here.
  ''' </summary>
  Private _percento As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Percento", "Percento")>
  Public Property Percento() As Decimal
    Get
      Return _percento
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Percento", _percento, v)
    End Set
  End Property

  Private _provizia As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Provizia", "Provízia")>
  Public Property Provizia() As Decimal
    Get
      Return _provizia
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("Provizia", _provizia, v)
    End Set
  End Property

  ''' <summary>
  ''' The PersistentAlias makes UhradaNew an alias of Provizia. Criteria and grids can use it by
  ''' name, and the getter evaluates the same expression.
  ''' </summary>
  <ShowInGrid(InGrid.vzdy)>
  <PersistentAlias("Provizia")>
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "UhradaNew", "Úhrada New")>
  Public ReadOnly Property UhradaNew() As Decimal
    Get
      ' EvaluateAlias returns the value of the expression "Provizia" as Object, converted
      ' implicitly to Decimal. Example: Provizia = 12.5 gives UhradaNew = 12.5.
      Return EvaluateAlias("UhradaNew")
    End Get
  End Property

  Private _kNP As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "KNP", "Koeficient neskladovej položky")>
  Public Property KNP() As Decimal
    Get
      Return _kNP
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("KNP", _kNP, v)
    End Set
  End Property

  Private _ku As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "KU", "KU")>
  Public Property KU() As Decimal
    Get
      Return _ku
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("KU", _ku, v)
    End Set
  End Property

  Private _kz As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "KZ", "KZ")>
  Public Property KZ() As Decimal
    Get
      Return _kz
    End Get
    Set(ByVal v As Decimal)
      SetPropertyValue("KZ", _kz, v)
    End Set
  End Property

  ''' <summary>
  ''' A Guid set by the filling code, with no display attribute; nothing in this class uses it.
  ''' </summary>
  Private _oidPol As Guid
  Public Property OidPol() As Guid
    Get
      Return _oidPol
    End Get
    Set(ByVal v As Guid)
      SetPropertyValue("OidPol", _oidPol, v)
    End Set
  End Property

  Private _FormaUhrady As eFormaUhrady
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "FormaUhrady", "Forma úhrady")>
  Public Property FormaUhrady() As eFormaUhrady
    Get
      Return _FormaUhrady
    End Get
    Set(ByVal value As eFormaUhrady)
      SetPropertyValue(Of eFormaUhrady)("FormaUhrady", _FormaUhrady, value)
    End Set
  End Property

  Private _Doprava As String
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Doprava", "Typ dopravy")>
  Public Property Doprava() As String
    Get
      Return _Doprava
    End Get
    Set(ByVal v As String)
      SetPropertyValue("Doprava", _Doprava, v)
    End Set
  End Property

  Private _DatumSplatnosti As Date
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti")>
  Public Property DatumSplatnosti() As Date
    Get
      Return _DatumSplatnosti
    End Get
    Set(ByVal v As Date)
      SetPropertyValue("DatumSplatnosti", _DatumSplatnosti, v)
    End Set
  End Property

  ''' <summary>
  ''' Integer field filled from outside; nothing here derives it from DatumSplatnosti or Datum.
  ''' </summary>
  Private _Rozdiel As Integer
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Rozdiel", "Rozdiel dátumov")>
  Public Property Rozdiel() As Integer
    Get
      Return _Rozdiel
    End Get
    Set(ByVal v As Integer)
      SetPropertyValue("Rozdiel", _Rozdiel, v)
    End Set
  End Property

  Private _Dobierka As Decimal
  <DXDisplayName(GetType(tPodkladMzdyPol), "EcoSunDataRes", "Dobierka", "Dobierka")>
  Public Property Dobierka() As Decimal
    Get
      Return _Dobierka
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("Dobierka", _Dobierka, value)
    End Set
  End Property

  ''' <summary>
  ''' Hands the unit of work to XPObjectBase as the session, as the other row types do.
  ''' </summary>
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub
End Class
