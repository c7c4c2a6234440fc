' Builds a cash inventory in memory. The count sheet has one row per banknote or coin value, and
' the counted total is the sum of the rows. The book balance is read up to the inventory date, and
' the difference between the two is kept current. Changes flow through OnChanged: a new date or
' cash desk rebuilds the rows and reloads the book balance. A new piece count on a row recomputes
' that row's amount, which refreshes the parent's counted total and the difference.
' tInventarizaciaPokladneJu takes rows and balance from a cash journal agenda instead of a cash
' desk.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' Header of one inventory. Its rows point back to it through Inventarizacia, and that link is how
''' row edits reach NastavFyzickyStav.
''' </summary>
<Aplikacia(eAplikaciaTyp.Pu)>
<NazovTabulky("Pracovná tabuľka pre hlavičku inventarizácie pokladne", "Pracovná tabuľka pre inventarizáciu pokladne")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<VisibleForReport()>
<NonPersistent()>
Public Class tInventarizaciaPokladne
  Inherits XpoEcoSun

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _datumInventarizacie As DateTime
  <VisibleForReport()>
  Public Property DatumInventarizacie As DateTime
    Get
      Return _datumInventarizacie
    End Get
    Set(ByVal value As DateTime)
      SetPropertyValue("DatumInventarizacie", _datumInventarizacie, value)
    End Set
  End Property

  Private _pokladna As tPokladna
  <VisibleForReport()>
  Public Property Pokladna As tPokladna
    Get
      Return _pokladna
    End Get
    Set(ByVal value As tPokladna)
      SetPropertyValue("Pokladna", _pokladna, value)
    End Set
  End Property

  Private _fyzickyStav As Decimal
  <VisibleForReport()>
  Public Property FyzickyStav As Decimal
    Get
      Return _fyzickyStav
    End Get
    Set(ByVal value As Decimal)
      ' The setter ignores value and stores the sum of Stav over RiadkyInventarizacie, so
      ' assigning any number recalculates the total. For example, rows 50×3 = 150 and 20×2 = 40
      ' give 190.
      Dim vypocitanaHodnota As Decimal = 0
      For Each riadok In RiadkyInventarizacie
        vypocitanaHodnota = vypocitanaHodnota + riadok.Stav
      Next
      SetPropertyValue("FyzickyStav", _fyzickyStav, vypocitanaHodnota)
    End Set
  End Property

  Private _uctovnyStav As Decimal
  <VisibleForReport()>
  Public Property UctovnyStav As Decimal
    Get
      Return _uctovnyStav
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("UctovnyStav", _uctovnyStav, value)
    End Set
  End Property

  Private _rozdielStavov As Decimal
  <VisibleForReport()>
  Public Property RozdielStavov As Decimal
    Get
      Return _rozdielStavov
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("RozdielStavov", _rozdielStavov, value)
    End Set
  End Property

  Private _datumZacatia As DateTime
  <VisibleForReport()>
  Public Property DatumZacatia As DateTime
    Get
      Return _datumZacatia
    End Get
    Set(ByVal value As DateTime)
      SetPropertyValue("DatumZacatia", _datumZacatia, value)
    End Set
  End Property

  Private _datumUkoncenia As DateTime
  <VisibleForReport()>
  Public Property DatumUkoncenia As DateTime
    Get
      Return _datumUkoncenia
    End Get
    Set(ByVal value As DateTime)
      SetPropertyValue("DatumUkoncenia", _datumUkoncenia, value)
    End Set
  End Property

  Private _hmotneZodpovednaOsoba As String
  <VisibleForReport()>
  Public Property HmotneZodpovednaOsoba As String
    Get
      Return _hmotneZodpovednaOsoba
    End Get
    Set(ByVal value As String)
      SetPropertyValue("HmotneZodpovednaOsoba", _hmotneZodpovednaOsoba, value)
    End Set
  End Property

  Private _zodpovednaOsobaVykonanie As String
  <VisibleForReport()>
  Public Property ZodpovednaOsobaVykonanie As String
    Get
      Return _zodpovednaOsobaVykonanie
    End Get
    Set(ByVal value As String)
      SetPropertyValue("ZodpovednaOsobaVykonanie", _zodpovednaOsobaVykonanie, value)
    End Set
  End Property

  Private _schvalil As String
  <VisibleForReport()>
  Public Property Schvalil As String
    Get
      Return _schvalil
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Schvalil", _schvalil, value)
    End Set
  End Property

  Private _schvaleneDatum As DateTime
  <VisibleForReport()>
  Public Property SchvaleneDatum As DateTime
    Get
      Return _schvaleneDatum
    End Get
    Set(ByVal value As DateTime)
      SetPropertyValue("SchvaleneDatum", _schvaleneDatum, value)
    End Set
  End Property


  ''' <summary>
  ''' Created as an empty collection on first read. NastavRiadkyInventarizacie replaces it whole, so
  ''' any reference held to the earlier collection keeps pointing at the old rows.
  ''' </summary>
  Protected _riadkyInventarizacie As XPCollectionSun(Of tStlpceInventarizaciaPokladne)
  Public ReadOnly Property RiadkyInventarizacie As XPCollectionSun(Of tStlpceInventarizaciaPokladne)
    Get
      If _riadkyInventarizacie Is Nothing Then
        _riadkyInventarizacie = New XPCollectionSun(Of tStlpceInventarizaciaPokladne)(Me.Uow, False)
      End If

      Return _riadkyInventarizacie
    End Get
  End Property


  Public ReadOnly Property RiadkyPreTlac As IList(Of tStlpceInventarizaciaPokladne)
    Get
      ' Copies the rows into a new plain list on every read, giving reports an ordinary IList.
      Dim result As IList(Of tStlpceInventarizaciaPokladne) = New List(Of tStlpceInventarizaciaPokladne)()

      For Each pomocny As tStlpceInventarizaciaPokladne In RiadkyInventarizacie
        result.Add(pomocny)
      Next


      Return result
    End Get
  End Property

  ''' <summary>
  ''' Hodnota, ktorá sa zobrazuje v lievo hore button editu na danom zázname
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return DatumInventarizacie
    End Get
  End Property

  Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)

    ' The order matters. EndEdit runs first, and the rows are rebuilt before FyzickyStav is
    ' assigned, so the sum runs over the new rows, whose Stav are all 0. The book balance is then
    ' reloaded for the new date or cash desk. In a derived class the overridden rebuild and
    ' balance methods run here.
    If propertyName = "DatumInventarizacie" Or propertyName = "Pokladna" Then
      Me.EndEdit()
      NastavRiadkyInventarizacie()
      NastavStavKuDatumu()
      Me.FyzickyStav = 0
    End If

    ' A change to either balance refreshes the difference. Row edits reach this point through
    ' NastavFyzickyStav.
    If propertyName = "UctovnyStav" Or propertyName = "FyzickyStav" Then
      NastavRozdielStavov()
    End If

  End Sub

  ''' <summary>
  ''' Called by a row after its Stav changes. The value passed is not used, because the FyzickyStav
  ''' setter sums the rows itself.
  ''' </summary>
  Public Sub NastavFyzickyStav()
    Me.FyzickyStav = RiadkyInventarizacie.Sum(Function(x) x.Stav)
  End Sub


  Public Overridable Sub NastavStavKuDatumu()
    ' Resetting to 0 first means an early exit leaves a book balance of 0 rather than the balance
    ' of the previous date.
    Me.UctovnyStav = 0

    ' ak nemám nič a zároveň nemám ani pokladňu tak neviem určiť stav KU
    If Me.Pokladna Is Nothing Or Me.DatumInventarizacie = #12:00:00 AM# Or Me.DatumInventarizacie = #12:00:00 AM# Then Exit Sub
    ' Loads this cash desk's documents dated on or before the inventory date (date part only),
    ' newest first, and takes Zostatok of the first. For example, documents on the 3rd with 120
    ' and on the 5th with 80, with the inventory on the 4th, give 120.
    Dim temp = New XPCollectionSun(Of tPokladnicnyDoklad)(Uow, CriteriaOperator.Parse("Pokladna.Oid = ? AND Getdate(Datum) <= ?", Me.Pokladna.Oid, Me.DatumInventarizacie.Date), New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
    If temp.Count > 0 Then
      Me.UctovnyStav = temp.FirstOrDefault.Zostatok
    Else
      ' ak pokladňa nemá pokladničné doklady dám stav uvedený v pokladni
      Me.UctovnyStav = Me.Pokladna.PocStav
    End If

  End Sub


  ''' <summary>
  ''' A positive result means more cash was counted than booked. For example, counted 190 and book
  ''' 200 give -10.
  ''' </summary>
  Public Sub NastavRozdielStavov()
    Me.RozdielStavov = Me.FyzickyStav - Me.UctovnyStav
  End Sub

  ''' <summary>
  ''' Swaps in a freshly built collection and leaves the previous collection's rows untouched.
  ''' </summary>
  Public Overridable Sub NastavRiadkyInventarizacie()
    Me._riadkyInventarizacie = DajRiadky()
  End Sub

  ''' <summary>
  ''' Builds one row per denomination, each linked back to this inventory. With no cash desk, the
  ''' collection stays empty. A foreign-currency desk takes its values from the currency's semicolon
  ''' list and gets no rows if the currency or the list is missing. Any other desk gets the fixed
  ''' list from 500 down to 0,01.
  ''' </summary>
  Private Function DajRiadky() As XPCollectionSun(Of tStlpceInventarizaciaPokladne)

    Dim stlpce As New XPCollectionSun(Of tStlpceInventarizaciaPokladne)(Me.Uow, False)

    If Not Me.Pokladna Is Nothing Then
      If Me.Pokladna.Devizova Then
        If Not Pokladna.Mena Is Nothing Then
          If Pokladna.Mena.NominalneHodnoty.IsNotEmpty Then
            ' Strips one trailing semicolon and writes the shortened text back to the currency
            ' object. For example, "100;50;" becomes "100;50" and yields rows 100 and 50.
            If Pokladna.Mena.NominalneHodnoty.EndsWith(";") Then Pokladna.Mena.NominalneHodnoty = Pokladna.Mena.NominalneHodnoty.Substring(0, Pokladna.Mena.NominalneHodnoty.Length - 1)
            For Each hodnota In Pokladna.Mena.NominalneHodnoty.Split(";")
              Dim stlpec As New tStlpceInventarizaciaPokladne(Me.Uow)
              stlpec.Inventarizacia = Me
              stlpec.HodnotaPlatidla = CDec(hodnota)
              stlpce.Add(stlpec)
            Next
          End If
        End If
      Else
        ' The fixed values use a comma as decimal separator. CDec parses them with the current
        ' culture, so 0,5 reads as one half where the comma is the decimal separator.
        For Each hodnota In "500;200;100;50;20;10;5;2;1;0,5;0,2;0,1;0,05;0,02;0,01".Split(";")
          Dim stlpec As New tStlpceInventarizaciaPokladne(Me.Uow)
          stlpec.Inventarizacia = Me
          stlpec.HodnotaPlatidla = CDec(hodnota)
          stlpce.Add(stlpec)
        Next
      End If
    End If

    Return stlpce
  End Function


End Class

''' <summary>
''' Counts against a cash journal agenda instead of a cash desk, by overriding how the rows and the
''' book balance are obtained.
''' </summary>
<Aplikacia(eAplikaciaTyp.Ju)>
<NazovTabulky("Inventarizácia pokladne JU", "Inventarizácia pokladní JU")>
<NonPersistent()>
Public Class tInventarizaciaPokladneJu
  Inherits tInventarizaciaPokladne

  Private _agendaDennik As tAgendaPenaznyDennik
  Public Property AgendaDennik As tAgendaPenaznyDennik
    Get
      Return _agendaDennik
    End Get
    Set(ByVal value As tAgendaPenaznyDennik)
      SetPropertyValue("AgendaDennik", _agendaDennik, value)
    End Set
  End Property

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)

    ' Kontrola dennika
    If propertyName = "DatumInventarizacie" OrElse propertyName = "AgendaDennik" Then
      ' Uses newValue when the journal itself changed, and the stored journal otherwise. Rows and
      ' balance are rebuilt only when both a journal and a non-default date are set. For a date
      ' change, the base handler has already run the same overridden steps.
      Dim dennik As tAgendaPenaznyDennik = If(propertyName = "AgendaDennik", CType(newValue, tAgendaPenaznyDennik), Me.AgendaDennik)
      If Not IsNothing(dennik) AndAlso Not DatumInventarizacie = #12:00:00 AM# Then
        System.Diagnostics.Debug.WriteLine("Volam NastavRiadkyInventarizacie")
        Me.EndEdit()
        NastavRiadkyInventarizacie()
        NastavStavKuDatumu()
        Me.FyzickyStav = 0
      End If
    End If

  End Sub

  ''' <summary>
  ''' The rows come from the journal agenda rather than from Pokladna.
  ''' </summary>
  Public Overrides Sub NastavRiadkyInventarizacie()

    Dim kolekcia = DajRiadkyZAgendy()
    Me._riadkyInventarizacie = DajRiadkyZAgendy()
  End Sub

  ''' <summary>
  ''' With no journal, the collection stays empty. Unlike DajRiadky, a foreign journal without a
  ''' currency or a value list falls back to the fixed list. TrimEnd removes every trailing
  ''' semicolon and leaves the currency unchanged.
  ''' </summary>
  Private Function DajRiadkyZAgendy() As XPCollectionSun(Of tStlpceInventarizaciaPokladne)

    Dim stlpce As New XPCollectionSun(Of tStlpceInventarizaciaPokladne)(Me.Uow, False)

    If Not Me.AgendaDennik Is Nothing Then
      If Me.AgendaDennik.Devizova AndAlso Me.AgendaDennik.Mena IsNot Nothing AndAlso Not String.IsNullOrEmpty(Me.AgendaDennik.Mena.NominalneHodnoty) Then
        Dim retazec = Me.AgendaDennik.Mena.NominalneHodnoty.TrimEnd(";")
        For Each hodnota In retazec.Split(";")
          Dim stlpec As New tStlpceInventarizaciaPokladne(Me.Uow)
          stlpec.Inventarizacia = Me
          ' Decimal.Parse reads the text with the current culture, as CDec does in the base class.
          stlpec.HodnotaPlatidla = Decimal.Parse(hodnota)
          stlpce.Add(stlpec)
        Next
      Else
        For Each hodnota In "500;200;100;50;20;10;5;2;1;0,5;0,2;0,1;0,05;0,02;0,01".Split(";")
          Dim stlpec As New tStlpceInventarizaciaPokladne(Me.Uow)
          stlpec.Inventarizacia = Me
          stlpec.HodnotaPlatidla = Decimal.Parse(hodnota)
          stlpce.Add(stlpec)
        Next
      End If
    End If

    Return stlpce

  End Function

  ''' <summary>
  ''' The book balance is the journal's PocStav plus every Prijem minus Vydaj up to the inventory
  ''' date, skipping documents marked Nezaradeny. For example, PocStav 100 with rows +50 and -30
  ''' gives 120.
  ''' </summary>
  Public Overrides Sub NastavStavKuDatumu()
    Me.UctovnyStav = 0

    If Me.AgendaDennik Is Nothing OrElse Me.DatumInventarizacie = #12:00:00 AM# Then Exit Sub
    If Me.DatumInventarizacie = #12:00:00 AM# Then Exit Sub

    ' Compares the full DateTime, time included, whereas the base class compares date parts only.
    ' The descending order does not change the sum.
    Dim riadky = From x In New XPQuery(Of tPenaznyDennik)(Me.Uow)
                 Where x.DennikDoklad.AgendaDennik.Oid = Me.AgendaDennik.Oid AndAlso x.Datum <= Me.DatumInventarizacie _
                   AndAlso x.DennikDoklad.Nezaradeny = False
                 Order By x.Datum Descending
    ' Fetches only date, income and expense, and materializes them into a list before summing.
    Dim result = (From x In riadky
                  Select x.Datum, x.Prijem, x.Vydaj).ToList()

    Dim stav As Decimal = Me.AgendaDennik.PocStav
    For Each radok In result
      stav = stav + (radok.Prijem - radok.Vydaj)
    Next
    Me.UctovnyStav = stav

  End Sub


End Class

''' <summary>
''' Report holder for account movements: a title, an account type and a list of tDennik rows set by
''' the caller.
''' </summary>
<VisibleForReport()>
<NonPersistent()>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.Pu)>
<NazovTabulky("Pracovná tabuľka pre tlač Pohybov na účte", "Pracovná tabuľka pre tlač Pohybov na účte")>
Public Class tPohybyNaUcte
  Inherits XpoEcoSun
  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _title As String
  <VisibleForReport()>
  Public Property Title As String
    Get
      Return _title
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Title", _title, value)
    End Set
  End Property

  Private _typUctu As eTypUctu
  <VisibleForReport()>
  Public Property TypUctu As eTypUctu
    Get
      Return _typUctu
    End Get
    Set(ByVal value As eTypUctu)
      SetPropertyValue("TypUctu", _typUctu, value)
    End Set
  End Property

  Private _dennikRiadky As List(Of tDennik)
  <NonPersistent()>
  <VisibleForReport()>
  Public Property DennikRiadky As List(Of tDennik)
    Get
      Return _dennikRiadky
    End Get
    Set(ByVal value As List(Of tDennik))
      SetPropertyValue("DennikRiadky", _dennikRiadky, value)
    End Set
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      Throw New NotImplementedException
    End Get
  End Property

End Class

''' <summary>
''' One count row: a denomination, the number of pieces counted, and their combined value.
''' </summary>
<Aplikacia(eAplikaciaTyp.Pu)>
<NazovTabulky("Pracovná tabuľka pre zobrazovanie stĺpcov pri inventarizácií pokladne", "Pracovná tabuľka pre inventarizáciu pokladne")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<VisibleForReport()>
<NonPersistent()>
Public Class tStlpceInventarizaciaPokladne
  Inherits XpoEcoSun

  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _hodnotaPlatidla As Decimal
  <VisibleForReport()>
  Public Property HodnotaPlatidla As Decimal
    Get
      Return _hodnotaPlatidla
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("HodnotaPlatidla", _hodnotaPlatidla, value)
    End Set
  End Property

  Private _pocetKusov As Integer
  <VisibleForReport()>
  Public Property PocetKusov As Integer
    Get
      Return _pocetKusov
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("PocetKusov", _pocetKusov, value)
    End Set
  End Property

  Private _stav As Decimal
  <VisibleForReport()>
  Public Property Stav As Decimal
    Get
      Return _stav
    End Get
    Set(ByVal value As Decimal)
      SetPropertyValue("Stav", _stav, value)
    End Set
  End Property

  Private _inventarizacia As tInventarizaciaPokladne
  <VisibleForReport()>
  Public Property Inventarizacia As tInventarizaciaPokladne
    Get
      Return _inventarizacia
    End Get
    Set(ByVal value As tInventarizaciaPokladne)
      SetPropertyValue("Inventarizacia", _inventarizacia, value)
    End Set
  End Property


  ''' <summary>
  ''' Hodnota, ktorá sa zobrazuje v lievo hore button editu na danom zázname
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return HodnotaPlatidla
    End Get
  End Property

  Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
    MyBase.OnChanged(propertyName, oldValue, newValue)

    ' A new piece count recomputes Stav. That fires OnChanged again for Stav, which pushes the new
    ' total up to the parent.
    If propertyName = "PocetKusov" Then
      Stav = VypocitajStav(PocetKusov, HodnotaPlatidla)

    End If

    If propertyName = "Stav" Then
      ' Inventarizacia must already be set, as DajRiadky and DajRiadkyZAgendy do. EndEdit runs
      ' before the parent sums the rows.
      Me.EndEdit()
      Me.Inventarizacia.NastavFyzickyStav()

    End If

  End Sub

  ''' <summary>
  ''' The integer piece count widens to Decimal. For example, 7 pieces of 0,5 give 3.5.
  ''' </summary>
  Private Function VypocitajStav(kusy As Decimal, nominalnaHodnota As Decimal) As Decimal
    Return kusy * nominalnaHodnota
  End Function

End Class
