' Sets up the shared state of a payroll calculation for one year and month. The constructor reads
' the period from the application's ROT settings and opens a unit of work with XPO queries on it.
' It then picks period-dependent amounts and percentages by the yyyymm value. The public
' dictionaries and fields are working storage for the calculation's other methods. The helper
' functions count working days or hours, derive an hourly average from a weekly load, sum
' RozdielFinPrisp values and add M171/M195 items. Dispose disconnects SesTrans and drops the
' references, so the object cannot be used afterwards.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
  Implements IDisposable

#Region " Property "


  'percento na Zdravotne poistenie - v M006 zamestnavatel a M0061 zamestnanec a na Socialne poistenie M002, M003, M004, M005
  'percento Ozajmovacie fondy nie je
  Public PercentoM006 As Decimal = 0
  Public PercentoM0061 As Decimal = 0
  Public HodnotaM002 As Decimal = 0
  Public HodnotaM003 As Decimal = 0
  Public HodnotaM005 As Decimal = 0
  Public HodnotaPrispevokNaZPztel As Decimal = 0
  Public PercentPrispevokNaZPztel As Decimal = 0

  '**************************

  Public Otcovske_Materske As New Integer
  Public DniOtcovskeBezDavky As New Integer
  '********** Priemer a Remuneracne pauzalne *****************
  '************************************************************************************
  '********* Nahradne volno sa nevyplacuje - prepise stav na formulary *******************
  '************************************************************************************

#End Region

#Region " Moje premenne "

  'pre p. skolske volno

  Public PercentoOdvoduObecPolicajt As Decimal = 3

  'DalsiBonus
  Public PocetKalendarnychDni As Integer = 0 ' VytiahnutyPocetKalendarnychDni (0)

  ''' <summary>
  ''' Rok and Mesiac are overwritten in the constructor from AplikaciaData.ROT, so these initial
  ''' values never reach a calculation.
  ''' </summary>
  Public Rok As Integer = 2010
  Public Mesiac As Integer = 1
  Public PushRok As Integer = 0
  ''' <summary>
  ''' The constructor sets PushRok and PushMesiac equal to Rok and Mesiac.
  ''' </summary>
  Public PushMesiac As Integer = 0 ' v metode ZapisPush sa pouziva na zapis pre tabulku tPamPushOznameniaPriVypocte
  Public ManualneZmenene As String = String.Empty

  Public PoistneKtoreZnizujeZakladDane As Decimal = 0 '21.decimber 2015 nahradza M002 a m003 a M004 pre vypocet zakladu dane, nepouziva sa na vykoanenie v Pam/Mzdy

  Public SubehPracovnePomery As New Dictionary(Of String, SubehPracovnehoPomeru)
  Public lPreplZdravPoistZamesnanecDiv As Decimal = 0 'dopocíta sa v AnalyzaPoistneterminSP a potom aj nastavia pri vypoctoch na zdravotke, lebo sa vynuluje, ale je to velmi asi len pre rok 2012
  Public lPovodny_in_PoistenieFP As Boolean = False
  ''' <summary>
  ''' These six values apply only to periods before 202501; from 202501 the constructor replaces
  ''' them with 29, 36, 43, 50, 57 and 64.
  ''' </summary>
  Public PercentoNaDBPre1Dieta As Decimal = 20
  Public PercentoNaDBPre2Deti As Decimal = 27
  Public PercentoNaDBPre3Deti As Decimal = 34
  Public PercentoNaDBPre4Deti As Decimal = 41
  Public PercentoNaDBPre5Deti As Decimal = 48
  Public PercentoNaDBPre6Deti As Decimal = 55
  ''' <summary>
  ''' The constructor assigns the same 2145 again from 202501, so this value does not change with
  ''' the period.
  ''' </summary>
  Public CZDPreZnizovanieDB As Decimal = 2145
  ''' <summary>
  ''' Stays 0 for periods before 202301, because no Case in the constructor matches them.
  ''' </summary>
  Public OdpocitatelnaPolozkaVSP As Decimal = 0
  Public OdpocetPotravinari As Decimal
  Public DictPamCas As New Dictionary(Of Guid, Decimal()())
  Public DictPamMzdyVypocet As New Dictionary(Of Guid, Dictionary(Of Guid, PamMzdyVypocet))
  Public dictPamRozsahPreSP As New Dictionary(Of Guid, Dictionary(Of Guid, PamRozsahSP))
  Public DictPamDDSVypocet As New Dictionary(Of Guid, List(Of PamDDSVypocet))
  Public DictPamZrazky As New Dictionary(Of Guid, List(Of PamZrazkyVypocet))
  Public DictZrazeneZrazkySpoluZaPracPomery As New Dictionary(Of Guid, Decimal)

  Public DictPamNemocVypocet As New Dictionary(Of Guid, List(Of PamNemocVypocet))
  Public DictPamRodinaVypocet As New Dictionary(Of Guid, List(Of PamRodinaVypocet))
  Public DictPamOznamenieZP As New Dictionary(Of Guid, List(Of PamOznamenieZP))

  Public DictPamMzdySpatnyPrepocetOdvodovSP As New Dictionary(Of Guid, List(Of PamMzdySpatnyPrepocetOdvodovSP))
  Public DictPamMzdySpatnyPrepocetOdvodovZP As New Dictionary(Of Guid, List(Of PamMzdySpatnyPrepocetOdvodovZP))
  Public DictPamMzdyVypocetPolozky As New Dictionary(Of Guid, List(Of PamMzdyVypocetPolozky))

  Public DictDniNemocenskehoPoistenia As New Dictionary(Of Guid, Dictionary(Of Guid, Integer()))
  Public DictDniZdravotnehoPoistenia As New Dictionary(Of Guid, Dictionary(Of Guid, Integer()))

  Public OdvodyNepravidelnyPrijem As Integer = 0
  Public RokNepravid_6 As Integer = 0
  Public MesiacNepravid_6 As Integer = 0
  Public lPovodneOdvodNepravidelnyPrijem As Integer = 0 '? proste si musim pamatat to, ze ci tam mam na tejto zmene od nepravidelnue prijmy bol naozaj odvod z ainej mzdy alebo ziadny

  Public DictSumSubehNepravid As New Dictionary(Of Date, Dictionary(Of String, Decimal()))


  Public PoistenieOd As Date = Date.MinValue
  Public PoistenieOdKoniec As Date = Date.MinValue
  Public ZoznamMesiacovPreRozratanieVZ As New Dictionary(Of Date, Dictionary(Of String, Integer))
  Public KalendarneDniCelkom2 As Decimal = 0
  Public VyluceneKalendarneDni2 As Decimal = 0
  Public VymeriavaciZaklad2 As Decimal = 0
  Public NezdanitelnaSumaNaDanovnika As Decimal = 0
  Public ZnizMaxVZ As Decimal = 0 'znizenie maxima VZF 2,6 nedelky maxim VZ

  Private lPravid As Decimal = 0
  Private lNepravid As Decimal = 0
  ''' <summary>
  ''' These hold the Nastavenia year and month as they were before the constructor overwrote them
  ''' with Rok and Mesiac.
  ''' </summary>
  Private lPushAktualnyRok As Integer = 0
  Private lPushAktualnyMesiac As Integer = 0

  ''' <summary>
  ''' DajKalendarnyPocetPracDniZaMesiac sets this to -1 when the planning calendar has no days in
  ''' the requested range.
  ''' </summary>
  Public ErrorCode As Integer = 0

  Public PrvyDenVroku As Date = Date.MinValue

  Public PracDniPrePracUrazMaterske As Integer = 0 ' Počet pracovných dní v mesiacma zároveň aj dni pre Materske, Pracovný úraz, Ošetrovné z pracovného úrazu
  Public PocetSpracovanychZaznamov As Integer = 0
  ''' <summary>
  ''' When the Nove24 licence flag is off, this is set to 9999 instead of the AppPamLimit value.
  ''' </summary>
  Public PocetZakupenychLicencii As Integer = 0

  Public MinOdvodDoZdravPoist As Decimal = 0          'Musim si dat do growView prirazku

#End Region

#Region " Konstruktor "

  ''' <summary>
  ''' The order matters: AplikaciaData must be set before the unit of work is built from it, and
  ''' Rok/Mesiac must be known before the month and year boundary dates are computed.
  ''' </summary>
  Public Sub New(ByVal lAplikaciadata As ObneDor.Fw.Data.AplikaciaData)
    AplikaciaData = lAplikaciadata
    ' Every query and collection in this class runs on this one unit of work, and it is created
    ' with WriteLog off.
    EditUOW = New UnitOfWorkEcoSun(AplikaciaData) With {.WriteLog = False}
    Rok = AplikaciaData.ROT.AppRok.Rok.ToInteger()
    Mesiac = AplikaciaData.ROT.Obdobie
    PushRok = Rok
    PushMesiac = Mesiac
    If ObneDor.Fw.Base.Licencie.Nove24 Then
      PocetZakupenychLicencii = EditUOW.AplikaciaDataEcoSun.Licencie.AppPamLimit
    Else
      PocetZakupenychLicencii = 9999
    End If
    RozdelenaDlhodobaNepritomnostKalDni = New RozdelenaDlhodobaNepritomnostKalendarneDni
    ' Example: for Rok 2024 and Mesiac 2 the first day is 1.2.2024, and one month on minus one day
    ' gives 29.2.2024 as the last day.
    lPrvyDenVMesiaci = New Date(Rok, Mesiac, 1, 0, 0, 0)
    lPoslednyDenVMesiaci = lPrvyDenVMesiaci.AddMonths(1).AddDays(-1)
    PrvyDenVroku = New Date(Rok, 1, 1).Date
    dc_pamNeprit = New XPQuery(Of tPamNepritomnost)(EditUOW)
    dcx_PracPomer = New XPQuery(Of tPamPracovnyPomer)(EditUOW)
    dc_Vykaz = New XPQuery(Of tVykazSocPoistPrilNepravidelny)(EditUOW)
    dc_Odchylky = New XPQuery(Of tPamOdchylky)(EditUOW)
    dc_PamMzdyVypocet = New XPQuery(Of tPamMzdyVypocet)(EditUOW)
    dc_DefiniciaMzdovaPolozka = New XPQuery(Of tDefiniciaMzdovaPolozka)(EditUOW)
    dc_EL = New XPQuery(Of tPamELDP)(EditUOW)

    Dim lObdobie As Integer = EditUOW.AplikaciaData.ROT.ObdobieRokMesiac
    ' Select Case takes the first matching branch, so the thresholds run from newest to oldest.
    ' Example: 202406 fails >= 202501 and matches >= 202403. A period before 202301 matches no
    ' branch and keeps the field initial values.
    Select Case lObdobie
      Case Is >= 202501
        OdpocitatelnaPolozkaVSP = 715
        OOP_M3388VZ = 350
        OOP_M3488VZ = 100
        OOP_PodNajomByvanie = 360
        OdpocetPotravinariStudent = 550
        OdpocetPotravinarisezonny = 98
        OdpocetPotravinari = 750
        PercentoNaDBPre1Dieta = 29
        PercentoNaDBPre2Deti = 36
        PercentoNaDBPre3Deti = 43
        PercentoNaDBPre4Deti = 50
        PercentoNaDBPre5Deti = 57
        PercentoNaDBPre6Deti = 64
        CZDPreZnizovanieDB = 2145
      Case Is >= 202403
        OdpocitatelnaPolozkaVSP = 652
        OOP_M3388VZ = 350
        OOP_M3488VZ = 100
        OOP_PodNajomByvanie = 360
        OdpocetPotravinariStudent = 550
        OdpocetPotravinarisezonny = 98
        OdpocetPotravinari = 750
      Case Is >= 202401
        OdpocitatelnaPolozkaVSP = 652
        OOP_M3388VZ = 350
        OOP_M3488VZ = 100
        OOP_PodNajomByvanie = 360
        OdpocetPotravinariStudent = 500
        OdpocetPotravinarisezonny = 94.5D
        OdpocetPotravinari = 700
      Case Is >= 202308
        OdpocitatelnaPolozkaVSP = 605.5D
        OOP_M3388VZ = 350
        OOP_M3488VZ = 100
        OOP_PodNajomByvanie = 360
        OdpocetPotravinariStudent = 500
        OdpocetPotravinarisezonny = 94.5D
        OdpocetPotravinari = 700
      Case Is >= 202301
        OdpocitatelnaPolozkaVSP = 605.5D
        OOP_M3388VZ = 350
        OOP_M3488VZ = 100
        OOP_PodNajomByvanie = 360
    End Select

    ' For 202501 onward this clears the three Potravinari values that the first Case has just set,
    ' so nonzero values remain only for periods 202308 to 202412.
    If EditUOW.AplikaciaData.ROT.ObdobieRokMesiac > 202412 Then
      OdpocetPotravinariStudent = 0
      OdpocetPotravinarisezonny = 0
      OdpocetPotravinari = 0
    End If

    NastavNezvysovat()
    ' The current Nastavenia year and month are saved first and then replaced by the calculation
    ' period, so code reading Nastavenia during the calculation sees Rok and Mesiac.
    lPushAktualnyRok = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok
    lPushAktualnyMesiac = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac
    CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = Rok
    CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = Mesiac
    TypVlastnejOrganizacie = DatoveFunkcieEcosun.GetTypOrganizacieVlastOrg(AplikaciaData, Rok, Mesiac)
    NastavPrepocitatVykazy()
    DatoveFunkciePAM.KontrolaNastaveniaPamGlobal(PamNastaveniaGlobal, EditUOW)
  End Sub

  Private Sub NastavPrepocitatVykazy()
    DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), -1, False)
  End Sub

#End Region

#Region " Pomocne vypocty "

  ''' <summary>
  ''' Adds an M171 item worth in_ZostatokDovolenkyHodiny times PriemerNaNahradu, rounded to 2
  ''' places. Example: 12.5 h × 8.3333 = 104.16625, which rounds to 104.17. It then adds an M195
  ''' item carrying the hours themselves.
  ''' </summary>
  Private Sub DoplnPreplatenieDovolenky(ByRef in_PamMzdyVypocet As PamMzdyVypocet, ByRef in_PamMzdyVypocetPolozky As List(Of PamMzdyVypocetPolozky), ByVal in_ZostatokDovolenkyHodiny As Decimal)
    Dim lPolozky As List(Of PamMzdyVypocetPolozky)
    TestVytvorenieMzdovejPolozky(in_PamMzdyVypocetPolozky, VytvorAktualnuDefiniciuMzdovejPolozky("M171", Nothing, 0, 0), Math.Round(in_ZostatokDovolenkyHodiny * in_PamMzdyVypocet.PriemerNaNahradu, 2, MidpointRounding.AwayFromZero), 0)
    ' Every M171 item of the current month is added to HrubaMzda if its definition has the
    ' HrubaMzda flag, so items already in the list count too, not only the one just created.
    lPolozky = in_PamMzdyVypocetPolozky.FindAll(Function(x) x.MzdovaPolozka.Kod = "M171" And x.Mesiac = Mesiac)
    For Each lPolozka As PamMzdyVypocetPolozky In lPolozky
      If lPolozka.MzdovaPolozka.HrubaMzda Then in_PamMzdyVypocet.HrubaMzda += lPolozka.Ciastka
    Next
    TestVytvorenieMzdovejPolozky(in_PamMzdyVypocetPolozky, VytvorAktualnuDefiniciuMzdovejPolozky("M195", Nothing, 0, 0), in_ZostatokDovolenkyHodiny, 0)
  End Sub

  ''' <summary>
  ''' With a planning calendar, this counts the Ranna, Poobedna, Nocna and Denna days between
  ''' lDatumOd and lDatumDo. Each day adds 1, or its hours when lVratitHodiny is set. Without a
  ''' calendar it falls back to Monday–Friday days.
  ''' </summary>
  Private Function DajKalendarnyPocetPracDniZaMesiac(ByVal lPracPomer As tPamPracovnyPomer, ByVal lDatumOd As Date, ByVal lDatumDo As Date, ByVal lPlanovanyDennyFond As Decimal, Optional ByVal lVratitHodiny As Boolean = False, Optional ByVal lBezSviatkov As Boolean = False) As Decimal
    Dim lPocet As Decimal = 0
    Dim lKalendarDni As XPCollectionSun
    Dim lSviatok As tPlanovaciKalendarDni

    If Not IsNothing(lPracPomer.Parametre.PlanovaciKalendar) Then
      lKalendarDni = New XPCollectionSun(EditUOW, GetType(tPlanovaciKalendarDni), CriteriaOperator.Parse("Kalendare.Oid=? and OdDatum>=? And OdDatum<=?", lPracPomer.Parametre.PlanovaciKalendar.Oid, lDatumOd, lDatumDo), New SortProperty() {New SortProperty(String.Format("{0}", "OdDatum"), DevExpress.Xpo.DB.SortingDirection.Ascending)})
      ' An empty calendar range is an error. It records a message and a notification, sets
      ' ErrorCode to -1 and returns 0.
      If lKalendarDni.Count = 0 Then
        ErrorMessage = String.Format("Zamestnanec {0} nemá vyplnený plánovaci kalendár pre rok {1} !", lPracPomer.Zamestnanec.CeleMenoBezFunkcie, lDatumOd.Year)
        ZapisOznameniaPriVypocte(lPracPomer, Rok, Mesiac, "Zamestnanec nemá vyplnený plánovací kalendár pre rok " & CStr(Rok) & " !", True, "")
        ErrorCode = -1
        Return lPocet
      End If

      lSviatok = Nothing
      For Each lDen As tPlanovaciKalendarDni In lKalendarDni
        Select Case lDen.DruhSmeny
          Case enumDruhSmeny.Ranna, enumDruhSmeny.Poobedna, enumDruhSmeny.Nocna, enumDruhSmeny.Denna
            If lBezSviatkov Then
              ' A working day is skipped when the same calendar holds another record for the same
              ' date with DruhSmeny Sviatok. This costs one database lookup per working day.
              lSviatok = CType(EditUOW.FindObject(GetType(tPlanovaciKalendarDni), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Kalendare", "OdDatum", "DruhSmeny"), lDen.Kalendare.Oid, lDen.OdDatum, enumDruhSmeny.Sviatok)), tPlanovaciKalendarDni)
              If lSviatok IsNot Nothing Then
                Continue For
              End If
            End If
            If lVratitHodiny Then
              ' A day with PocetHodin 0 counts the planned daily fund that the caller passed in.
              If lDen.PocetHodin = 0 Then
                lPocet += lPlanovanyDennyFond
              Else
                lPocet += CDec(lDen.PocetHodin)
              End If
            Else
              lPocet += 1
            End If
        End Select
      Next
    Else
      ' This fallback counts weekdays of the whole class Rok/Mesiac and ignores lDatumOd and
      ' lDatumDo.
      Dim lPocetDni As Integer = DajPocetKalendarnychDniVMesiaci(Mesiac, Rok)
      For lDenMesiaca As Integer = 1 To lPocetDni
        ' DayOfWeek runs from Sunday = 0 to Saturday = 6, so this keeps Monday to Friday.
        If New Date(Rok, Mesiac, lDenMesiaca).DayOfWeek > DayOfWeek.Sunday AndAlso New Date(Rok, Mesiac, lDenMesiaca).DayOfWeek < DayOfWeek.Saturday Then lPocet += 1
      Next
      ' Hours are 8 per weekday. Example: 22 weekdays give 176.
      If lVratitHodiny Then lPocet *= 8
    End If
    Return lPocet
  End Function

  ''' <summary>
  ''' Divides the tariff wage by a monthly hour count tied to the weekly load: 40 h uses 174, 38.75
  ''' h uses 168 and 37.5 h uses 163. The result is rounded to 4 places.
  ''' </summary>
  Private Function DajPriemerPreNadcasRozpocet(ByRef in_PracovnyPomer As tPamPracovnyPomer, ByVal in_TarifnaMzda As Decimal) As Decimal
    Dim lPriemer As Decimal = 0
    Select Case in_PracovnyPomer.Parametre.UvazokHodin
      Case 40
        lPriemer = Math.Round(in_TarifnaMzda / 174, 4, MidpointRounding.AwayFromZero)
      Case 38.75D
        lPriemer = Math.Round(in_TarifnaMzda / 168, 4, MidpointRounding.AwayFromZero)
      Case 37.5D
        lPriemer = Math.Round(in_TarifnaMzda / 163, 4, MidpointRounding.AwayFromZero)
      Case Else
        ' A zero load writes a notification and returns 0, so no division by zero happens.
        If in_PracovnyPomer.Parametre.UvazokHodin = 0 Then
          ZapisOznameniaPriVypocte(in_PracovnyPomer, Rok, Mesiac, "Zamestnanec nemá na pracovnom pomere uvedený týždenný úväzok!", True, "")
        Else
          ' Other loads use the weekly hours times 4.348, truncated by Int. Example: 35 h gives
          ' 152.18, truncated to 152, and a tariff of 1520 gives 10.0000.
          lPriemer = Math.Round(in_TarifnaMzda / Int(in_PracovnyPomer.Parametre.UvazokHodin * 4.348D), 4, MidpointRounding.AwayFromZero)
        End If
    End Select
    Return lPriemer
  End Function

  ''' <summary>
  ''' Sums RozdielFinPrisp over the employment's tPamFinPrispevokStrava records with Mesiac from
  ''' in_MesOd to inMesDo inclusive. The criteria do not filter by year, and no matching records
  ''' gives 0.
  ''' </summary>
  Private Function DajRozdielFPZaKvartal(ByRef in_PracPomer As tPamPracovnyPomer, ByVal in_MesOd As Integer, ByVal inMesDo As Integer) As Decimal
    Dim lRozdiel As Decimal = 0
    Dim lPrispevky As New XPCollectionSun(Of tPamFinPrispevokStrava)(EditUOW, CriteriaOperator.Parse(String.Format("{0}=? And {1}>=? And {2}<=?", "PracPomer", "Mesiac", "Mesiac"), in_PracPomer.Oid, in_MesOd, inMesDo), New SortProperty() {})
    For Each lPrispevok As tPamFinPrispevokStrava In lPrispevky
      lRozdiel += lPrispevok.RozdielFinPrisp
    Next
    Return lRozdiel
  End Function

#End Region

#Region " IDisposable "
  ''' <summary>
  ''' Makes repeated Dispose calls do nothing after the first.
  ''' </summary>
  Dim disposed As Boolean = False

  Public Overloads Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  ' If disposing equals True, dispose all managed
  ' and unmanaged resources. If disposing equals
  ' False, only dispose unmanaged resources.
  Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
    If Not Me.disposed Then
      If disposing Then
        ' Release managed resources.
        If SesTrans IsNot Nothing Then
          ' SesTrans is disconnected before its reference is dropped; the other fields are only
          ' set to Nothing.
          SesTrans.Disconnect()
        End If

        If AplikaciaData IsNot Nothing Then
          AplikaciaData = Nothing
        End If

        EditUOW = Nothing
        Session = Nothing
        SesTrans = Nothing
        AplikaciaData = Nothing
        ' Only some of the dictionaries are released here; the others keep their contents until
        ' the object itself is collected.
        DictPamCas = Nothing
        DictPamMzdyVypocet = Nothing
        DictPamZrazky = Nothing
        dc_pamNeprit = Nothing
        dcx_PracPomer = Nothing
        dc_Vykaz = Nothing
        dc_Odchylky = Nothing
        dc_PamMzdyVypocet = Nothing
        dc_DefiniciaMzdovaPolozka = Nothing

      End If

    End If
    ' The flag is set even when disposing is False, so a later Dispose(True) will not release the
    ' managed references.
    Me.disposed = True
  End Sub
#End Region

End Class
End Namespace
