' Abstract base for BI report definitions: subclasses supply the name, application, table,
' criteria and type, while this class derives a display name from the type and builds date filters
' from the parameters of the owning tBiPrehlad. oAplikaciaData and Uow read through BiPrehlad, so
' they depend on the report passed to the constructor. The filter helpers also store their cutoff
' dates in shared AplikaciaData properties before returning.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public MustInherit Class BiPrehladDefinicia

  Public MustOverride ReadOnly Property Nazov As String
  ''' <summary>
  ''' Preklad nazvu prehladu
  ''' </summary>
  Public ReadOnly Property NazovPreZobrazenie As String
    Get
      Select Case Typ
        Case eBiPrehladTyp.Zdruzeny : Return My.Resources.BiNazovZdruzeny
        ' Only the user type needs the table's nominative name from the application data and unit
        ' of work.
        Case eBiPrehladTyp.User : Return My.Resources.BiNazovVlastny & " - " & oAplikaciaData.NazovTabulky(Uow, Tabulka, eTypSlova.Nominativ)
        Case eBiPrehladTyp.Oasis1 : Return My.Resources.BiNazovTrzbyMarza
        Case eBiPrehladTyp.Oasis2 : Return My.Resources.BiNazovPohladavky
        Case eBiPrehladTyp.Oasis3 : Return My.Resources.BiNazovZavazky
        Case eBiPrehladTyp.Oasis4 : Return My.Resources.BiNazovStavSkladu
        Case eBiPrehladTyp.Oasis7 : Return My.Resources.BiNazovNakup
        Case eBiPrehladTyp.Oasis8 : Return My.Resources.BiNazovVsetkyPohyby
        Case eBiPrehladTyp.DPH1 : Return My.Resources.BiNazovDph
        Case eBiPrehladTyp.EcoSun1 : Return My.Resources.BiNazovUlohy
        Case eBiPrehladTyp.EcoSun2 : Return My.Resources.BiNazovPripady
        Case eBiPrehladTyp.EcoSun3 : Return My.Resources.BiNazovVykazPrac
        Case eBiPrehladTyp.Pam9 : Return My.Resources.BiNazovDochadzka
        ' Types without a resource name fall back to the subclass's Nazov.
        Case Else : Return Nazov
      End Select
      End Get
  End Property
  Public Overridable Property Parametre As Boolean = False

  Public MustOverride ReadOnly Property Aplikacia As eAplikaciaTyp
  Public MustOverride ReadOnly Property Tabulka As Type
  Public MustOverride ReadOnly Property Criteria As CriteriaOperator

  Public MustOverride ReadOnly Property Typ As eBiPrehladTyp
  Private ReadOnly Property DefaultDir As String
    Get
      Return oAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.MySQL, EnumDefDir.BI)
    End Get
  End Property
  Public Property DefaultExcel As String
  Public Sub SaveDefaultExcel(arg As String)
  End Sub
  ''' <summary>
  ''' File.Copy is called without overwrite, so it throws if the report's Excel file already exists.
  ''' </summary>
  Public Sub DajDefaultExcel()
    Dim Subor = DefaultExcel
    If IO.File.Exists(Subor) Then
      IO.File.Copy(Subor, BiPrehlad.ExcelSubor)
    End If
  End Sub
  Public Property BiPrehlad As tBiPrehlad
  Public ReadOnly Property oAplikaciaData As AplikaciaData
    Get
      Return BiPrehlad.oAplikaciaData
    End Get
  End Property
  Public ReadOnly Property Uow As UnitOfWorkEcoSun
    Get
      Return BiPrehlad.Uow
    End Get
  End Property
  Public Sub New(Prehlad As tBiPrehlad)
    BiPrehlad = Prehlad
  End Sub

#Region "pomocne funkcie"
  Protected Function DajCriteriaSaldo(agenda As eSaldoAgenda) As CriteriaOperator
    ' DatumDo is an exclusive bound: a cutoff on day 10 gives Datum < day 11, which keeps records
    ' from any time on day 10.
    Dim DatumDo As Date = Today.AddDays(1)
    Dim CriteriaUhrady As CriteriaOperator = Nothing
    If BiPrehlad.ParCheck1 And BiPrehlad.ParDatum1 <> Nothing Then
      DatumDo = BiPrehlad.ParDatum1.AddDays(1)
    End If
    ' Rebuilding the date drops any time part.
    DatumDo = New Date(DatumDo.Year, DatumDo.Month, DatumDo.Day)
    AplikaciaData.DatumSaldo = DatumDo.AddDays(-1)
    If Not BiPrehlad.ParCheck2 Then
      ' With ParCheck2 off, items marked paid ("U") are kept only if their last payment falls
      ' after the cutoff. With it on, CriteriaUhrady stays Nothing, and And then uses only the
      ' agenda and date filter.
      CriteriaUhrady = CriteriaOperator.Parse(" Saldo.U <> ? or GetDate(Saldo.DatumPoslednejUhrady) >= ?", "U", DatumDo)
    End If
    Return CriteriaOperator.And(CriteriaUhrady, CriteriaOperator.Parse("Saldo.Agenda = ? and Datum < ?", agenda, DatumDo))
  End Function
  Protected Function DajCriteriaStavKDatumu() As CriteriaOperator
    ' Without a chosen date, StavKDatumu becomes 1 January of the next year, which is the day
    ' after the current year's end.
    If (Not BiPrehlad.ParCheck1 Or BiPrehlad.ParDatum1 = Nothing) Then
      Dim DatumDo As Date = Today
      DatumDo = New Date(DatumDo.Year, 12, 31)
      AplikaciaData.StavKDatumu = DatumDo.AddDays(1)
    End If
    If (BiPrehlad.ParCheck1 And BiPrehlad.ParDatum1 <> Nothing) Then
      Dim DatumDo As Date = BiPrehlad.ParDatum1
      AplikaciaData.StavKDatumu = DatumDo.AddDays(1)
    End If
    ' Callers get no criteria, so the StavKDatumu side effect is the only result.
    Return Nothing
  End Function


#End Region

End Class
