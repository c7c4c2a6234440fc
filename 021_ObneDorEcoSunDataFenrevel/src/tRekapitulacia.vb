' Builds one recapitulation row for a report by summing period-specific stock columns over a
' grouped query and holding the totals as notifying properties. The constructor pads the period to
' two digits, and Obdobie has to be set before SetRekapitulacia runs, because the column names in
' its dynamic select are built from Obdobie and PredObdobie. SetRekapitulacia adds the sums of
' every group onto the current totals. UpravPEoNeskladovePolozky can then lower two of those
' totals. The object is never mapped to a table and only carries computed values.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base.System.Linq.Dynamic

''' <summary>
''' NonPersistent keeps XPO from mapping this class to a table, so instances exist only in memory.
''' </summary>
<NonPersistent, VisibleForReport>
Public Class tRekapitulacia
  Inherits EcoSunPersistentBase
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub
  Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal lGroupedQuery As IQueryable, lObdobie As String)
    MyBase.New(session)
    ' Left-pads the period to two characters, so "5" becomes "05" and "12" stays "12". The result
    ' is the column suffix used by SetRekapitulacia.
    Obdobie = Right("0" + lObdobie, 2)
    ' Runs on a fresh object, so every total starts at the Decimal default of zero and ends as the
    ' plain sum over the query.
    SetRekapitulacia(lGroupedQuery)
  End Sub

  Private _sklad As tSklad
  ''' <summary>
  ''' Each setter stores through SetPropertyValue, which keeps the value and raises XPO change
  ''' notification under the name passed in.
  ''' </summary>
  Public Property Sklad As tSklad
    Get
      Return _sklad
    End Get
    Set(ByVal value As tSklad)
      SetPropertyValue(NameOf(Sklad), _sklad, value)
    End Set
  End Property

  Private _kartaSkupina As tKartaSkupina
  Public Property KartaSkupina As tKartaSkupina
    Get
      Return _kartaSkupina
    End Get
    Set(ByVal value As tKartaSkupina)
      SetPropertyValue(NameOf(KartaSkupina), _kartaSkupina, value)
    End Set
  End Property

  Private _oddelenie As tOddelenie
  Public Property Oddelenie As tOddelenie
    Get
      Return _oddelenie
    End Get
    Set(ByVal value As tOddelenie)
      SetPropertyValue(NameOf(Oddelenie), _oddelenie, value)
    End Set
  End Property

  Private _zoskupene As String
  Public Property Zoskupene As String
    Get
      Return _zoskupene
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Zoskupene), _zoskupene, value)
    End Set
  End Property

  Private _pociatocnyStav As Decimal
  Public Property PociatocnyStav As Decimal
    Get
      Return _pociatocnyStav
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(PociatocnyStav), _pociatocnyStav, value)
    End Set
  End Property

  Private _prijemExterny As Decimal
  Public Property PrijemExterny As Decimal
    Get
      Return _prijemExterny
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(PrijemExterny), _prijemExterny, value)
    End Set
  End Property

  Private _prijemVNC As Decimal
  Public Property PrijemVNC As Decimal
    Get
      Return _prijemVNC
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(PrijemVNC), _prijemVNC, value)
    End Set
  End Property

  Private _obstarNaklady As Decimal
  Public Property ObstarNaklady As Decimal
    Get
      Return _obstarNaklady
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(ObstarNaklady), _obstarNaklady, value)
    End Set
  End Property

  Private _prijemIntOPC As Decimal
  Public Property PrijemIntOPC As Decimal
    Get
      Return _prijemIntOPC
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(PrijemIntOPC), _prijemIntOPC, value)
    End Set
  End Property

  Private _prijemInterny As Decimal
  Public Property PrijemInterny As Decimal
    Get
      Return _prijemInterny
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(PrijemInterny), _prijemInterny, value)
    End Set
  End Property


  Private _vydajExterny As Decimal
  Public Property VydajExterny As Decimal
    Get
      Return _vydajExterny
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(VydajExterny), _vydajExterny, value)
    End Set
  End Property


  Private _vydajInterny As Decimal
  Public Property VydajInterny As Decimal
    Get
      Return _vydajInterny
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(VydajInterny), _vydajInterny, value)
    End Set
  End Property

  Private _celkomA As Decimal
  Public Property CelkomA As Decimal
    Get
      Return _celkomA
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(CelkomA), _celkomA, value)
    End Set
  End Property


  Private _celkomB As Decimal
  Public Property CelkomB As Decimal
    Get
      Return _celkomB
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(CelkomB), _celkomB, value)
    End Set
  End Property


  Private _vydajPredCeny As Decimal
  Public Property VydajPredCeny As Decimal
    Get
      Return _vydajPredCeny
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(VydajPredCeny), _vydajPredCeny, value)
    End Set
  End Property

  Private _trzba As Decimal
  Public Property Trzba As Decimal
    Get
      Return _trzba
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(Trzba), _trzba, value)
    End Set
  End Property

  Private _marza As Decimal
  Public Property Marza As Decimal
    Get
      Return _marza
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue(NameOf(Marza), _marza, value)
    End Set
  End Property

  Private _obdobie As String
  Public Property Obdobie As String
    Get
      Return _obdobie
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Obdobie), _obdobie, value)
    End Set
  End Property

  ''' <summary>
  ''' Derives the previous period's suffix: "05" gives 4, and "D2" formats it as "04". For "00" the
  ''' condition fails and the period itself is returned, so PociatocnyStav then reads the same
  ''' A_Hodnota column as CelkomA.
  ''' </summary>
  Public ReadOnly Property PredObdobie As String
    Get
      If (CInt(_obdobie) > 0) Then
        Return CInt(_obdobie - 1).ToString("D2")
      Else
        Return _obdobie
      End If
    End Get
  End Property

  Private _tovarovaSkupina As tKartaSkupina
  Public Property TovarovaSkupina As tKartaSkupina
    Get
      Return _tovarovaSkupina
    End Get
    Set(ByVal value As tKartaSkupina)
      SetPropertyValue(NameOf(TovarovaSkupina), _tovarovaSkupina, value)
    End Set
  End Property

  Public Sub SetRekapitulacia(ByVal lGroupedQuery As IQueryable)
    ' Each alias must match the member name read from the result in the loop below, because those
    ' reads are late-bound by name. With Obdobie "05", PociatocnyStav sums A_Hodnota04 and every
    ' other total reads a column ending in 05.
    Dim selectString As String = $"SUM(A_Hodnota{PredObdobie}) as PociatocnyStav, SUM(SumaPE{Obdobie}) as PrijemVNC,"
    selectString &= $" SUM(ON{Obdobie}) as ObstarNaklady, SUM(SumaPIOP{Obdobie}) as PrijemIntOPC,"
    ' These three totals multiply a quantity column by the catalogue CenaPriem of the same period
    ' for each row inside the query, and only then sum the products.
    selectString &= $" SUM(PI{Obdobie} * Katalog.CenaPriem{Obdobie}) as PrijemInterny, SUM(VE{Obdobie} * Katalog.CenaPriem{Obdobie}) as VydajExterny,"
    selectString &= $" SUM(VI{Obdobie} * Katalog.CenaPriem{Obdobie}) as VydajInterny, SUM(A_Hodnota{Obdobie}) as CelkomA, SUM(B_Hodnota{Obdobie}) as CelkomB,"
    selectString &= $" SUM(SumaVE{Obdobie}) as VydajPredCeny, SUM(Trzba{Obdobie}) as Trzba, SUM(Marza{Obdobie}) as Marza"
    ' The dynamic LINQ projection gives one anonymous result per group of lGroupedQuery, so the
    ' input must already be grouped for the SUM aggregates to apply.
    Dim selectRekapitulacia = lGroupedQuery.Select($"new ({selectString})")
    ' Totals are added, not assigned, so the results of all groups are combined. Calling this
    ' method again on the same object adds the sums a second time, and an empty query leaves every
    ' total unchanged.
    For Each i In selectRekapitulacia
      Me.PociatocnyStav += i.PociatocnyStav
      Me.PrijemVNC += i.PrijemVNC
      Me.ObstarNaklady += i.ObstarNaklady
      Me.PrijemExterny += Me.PrijemVNC + Me.ObstarNaklady
      Me.PrijemIntOPC += i.PrijemIntOPC
      Me.PrijemInterny += i.PrijemInterny
      Me.VydajExterny += i.VydajExterny
      Me.VydajInterny += i.VydajInterny
      Me.CelkomA += i.CelkomA
      Me.CelkomB += i.CelkomB
      Me.VydajPredCeny += i.VydajPredCeny
      Me.Trzba += i.Trzba
      Me.Marza += i.Marza
    Next
  End Sub

  ''' <summary>
  ''' Applies only when the Welbenex application flag is set; otherwise the totals are left
  ''' unchanged. It subtracts the PE sums of cards whose Katalog.Charakter is zasoba from both
  ''' PrijemVNC and PrijemExterny. It has to run after SetRekapitulacia, since it reduces totals
  ''' that already exist.
  ''' </summary>
  Public Sub UpravPEoNeskladovePolozky(lQuery As IQueryable(Of tKarta), lobdobie As String)
    If Not oAplikaciaData.SpolocneAppData.Welbenex Then Exit Sub
    lobdobie = Right(String.Concat("0", lobdobie), 2)
    ' Keeps only cards whose catalogue Charakter converts to the Skladová enum value, so no other
    ' card affects the totals.
    Dim lFiltrovany = lQuery.Where(Function(x) CInt(x.Katalog.Charakter) = eCharakterKarty.Skladová)
    ' Grouping by Konstanta gives the SUM aggregate a group to work over. Each distinct Konstanta
    ' value yields its own sum, and the loop subtracts each one.
    Dim lZoskupovany = lFiltrovany.GroupBy(Function(x) New With {Key x.Konstanta})
    ' The column suffix comes from this object's Obdobie property, so it names the same SumaPE
    ' column that SetRekapitulacia summed into PrijemVNC.
    Dim lprijemVNCString As String = $"SUM(SumaPE{Obdobie}) as PrijemVNC"
    Dim selectprijemVNC = lZoskupovany.Select($"new ({lprijemVNCString})")
    ' Example: if PrijemVNC is 500 and the filtered cards sum to 120, both PrijemVNC and
    ' PrijemExterny drop by 120.
    For Each i In selectprijemVNC
      PrijemVNC -= i.PrijemVNC
      PrijemExterny -= i.PrijemVNC
    Next
  End Sub

  ''' <summary>
  ''' The log text is always empty for this row.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property


End Class
