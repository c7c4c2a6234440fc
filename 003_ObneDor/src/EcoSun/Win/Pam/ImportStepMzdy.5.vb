' Builds an in-memory import plan of payroll deductions and related records from source tables,
' and can write that plan to the PAM database. Analyzuj and Importuj both call Priprav and return
' the shared Vysledok in Vrat. Importuj then checks the open target context and the approved
' checksum, and calls OverCiel to resolve targets. It re-hashes the source files and lets
' ZapisPlan create and fill objects in one unit of work. Problems are recorded as warnings in Vrat
' instead of stopping the run.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO
Imports System.Reflection

Namespace EcoSun.Win.Pam
Partial Public Class ImportStepMzdy

  Private ReadOnly Tabulky As New Dictionary(Of String, DataTable)(StringComparer.OrdinalIgnoreCase)
  Private ReadOnly Zaznamy As New Dictionary(Of String, Zaznam)(StringComparer.Ordinal)
  ''' <summary>
  ''' Maps each source file key to the hash taken during preparation; Importuj compares these
  ''' against fresh hashes before writing.
  ''' </summary>
  Private ReadOnly Subory As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
  Private ReadOnly Zamestnanci As New Dictionary(Of Integer, Zaznam)()
  Private ReadOnly Pomery As New Dictionary(Of Integer, Zaznam)()
  Private ReadOnly ZdrojPomerov As New Dictionary(Of Integer, DataRow)()
  Private ReadOnly MesacnePomery As New Dictionary(Of String, DataRow)(StringComparer.Ordinal)
  Private ReadOnly Mzdy As New Dictionary(Of String, Zaznam)(StringComparer.Ordinal)
  Private ReadOnly AktualneParametre As New Dictionary(Of Integer, Zaznam)()
  ''' <summary>
  ''' One result instance shared by both entry points, so warnings and flags from every step land in
  ''' the same object.
  ''' </summary>
  Private ReadOnly Vrat As New Vysledok()

  ''' <summary>
  ''' Pripraví zrážky zamestnancov z tabuľky mz11_dm vrátane bankových účtov
  ''' a parametrov platnosti.
  ''' </summary>
  Private Sub PripravZrazky()

    ' Holds each ID_DM already handled; HashSet.Add returns False for a repeat, which turns a
    ' second row with the same id into a warning.
    Dim zrazkyImportovane As New HashSet(Of Integer)

    For Each riadok As DataRow In Riadky("mz11_dm")

      Dim zrazkaId As Integer = I(riadok, "ID_DM")
      Dim zamId As Integer = I(riadok, "ID_MZ11")

      ' The id check comes first, so non-positive ids are never added to the set.
      If zrazkaId <= 0 OrElse Not zrazkyImportovane.Add(zrazkaId) OrElse Not Zamestnanci.ContainsKey(zamId) Then

        Vrat.Varovania.Add("mz11_dm: duplicitný kľúč alebo chýbajúci zamestnanec.")
        Continue For

      End If

      ' Only TYPDM 2 is handled as a deduction here; any other type is warned about and skipped,
      ' not imported as a deduction.
      If N(riadok, "TYPDM") <> 2 Then

        Vrat.Varovania.Add("mz11_dm: trvalý príjem vyžaduje samostatné mapovanie; nebol zamenený za zrážku.")
        Continue For

      End If

      Dim druh As String = S(riadok, "DM")
      ' The account is built before the kind is known so that kind "998" rows can reuse it; it is
      ' Nothing when the row has neither IBAN nor account number.
      Dim ucet As Zaznam = BankovyUcet(riadok, zamId, "trvaly:" & zrazkaId.ToString())

      ' Kind "998" creates no deduction; it routes pay to the account by updating every current
      ' parameter record whose Rodic is the matching employment.
      If druh = "998" Then

        Dim pomer As Zaznam = NajdiPomer(riadok, Nothing)

        If pomer Is Nothing Then

          Continue For

        End If

        For Each param As Zaznam In AktualneParametre.Values.Where(Function(p) p.Rodic Is pomer)

          param.Polia("BankovyUcet") = Ref(ucet)
          ' NaUcet is True only when an account exists, otherwise it is left empty.
          param.Polia("NaUcet") = If(ucet Is Nothing, CObj(DBNull.Value), True)
          param.Polia("BankovyUcetVS") = Hodnota(riadok, "VSYM", GetType(String))

        Next

        Continue For

      End If

      Dim map As MapovanieZrazky = Nothing

      ' A missing or empty mapping is reported, but the deduction is still planned with empty type
      ' and kind.
      If Not Konfiguracia.DruhyZrazok.TryGetValue(druh, map) OrElse map Is Nothing Then

        ChybaMapovania("DruhyZrazok", druh)

      End If

      Dim zrazka As Zaznam = Pridaj(GetType(tPamZrazky), "zrazka:" & zrazkaId.ToString(), Nothing)
      zrazka.Polia("Zamestnanec") = Ref(Zamestnanci(zamId))
      zrazka.Polia("TypZrazky") = If(map Is Nothing, CObj(DBNull.Value), map.Typ)
      zrazka.Polia("DruhZrazky") = If(map Is Nothing, CObj(DBNull.Value), map.Druh)

      zrazka.Polia("NazovZrazky") = Hodnota(riadok, "VPROSPECH", GetType(String))
      zrazka.Polia("Popis") = Hodnota(riadok, "POZNAMKA", GetType(String))
      zrazka.Polia("DlznaSuma") = Hodnota(riadok, "SUMA_POZ", GetType(Decimal))
      zrazka.Polia("Zrazene") = Hodnota(riadok, "SUMA_CER", GetType(Decimal))
      ' Remaining balance is owed minus deducted, e.g. SUMA_POZ 500 and SUMA_CER 120 give 380; if
      ' either is empty the balance stays empty.
      zrazka.Polia("Zostatok") = If(Convert.IsDBNull(zrazka.Polia("DlznaSuma")) OrElse Convert.IsDBNull(zrazka.Polia("Zrazene")),
        CObj(DBNull.Value), CType(zrazka.Polia("DlznaSuma"), Decimal) - CType(zrazka.Polia("Zrazene"), Decimal))

      zrazka.Polia("Mesacne") = Hodnota(riadok, "SADZBA", GetType(Decimal))
      zrazka.Polia("MesacnaZrazka") = True

      zrazka.Polia("VariabilnySymbol") = Hodnota(riadok, "VSYM", GetType(String))
      zrazka.Polia("KonstantnySymbol") = Hodnota(riadok, "KSYM", GetType(String))
      zrazka.Polia("SpecifickySymbol") = Hodnota(riadok, "SPEC", GetType(String))

      If ucet IsNot Nothing Then

        zrazka.Polia("UcetZrazky") = Ref(ucet)

      End If

      Dim obdobieOd As Date = ObdobiePlatnosti(S(riadok, "DM_OD"), False)
      Dim obdobieDo As Date = ObdobiePlatnosti(S(riadok, "DM_DO"), True)
      zrazka.Polia("ZrazatDo") = obdobieDo
      ' Parameter records are dated at 1 January of the import year, at the start period and at
      ' DatumStavu, with duplicates removed. Example: year 2024, DM_OD 202403, DM_DO 202406 and
      ' DatumStavu 2024-05-31 give 2024-01-01 (suspended), 2024-03-01 and 2024-05-31.
      Dim parametreVojdeObdobia = {New Date(Konfiguracia.Rok, 1, 1), obdobieOd, DatumStavu}.Distinct().OrderBy(Function(datum) datum)
      Dim aktualny As Zaznam = Nothing

      For Each pri As Date In parametreVojdeObdobia

        ' The date in the key gives each validity date its own planned record.
        Dim param As Zaznam = Pridaj(GetType(tPamZrazkyParametre), "zrazkaparam:" & zrazkaId.ToString() & ":" &
          pri.ToString("yyyyMMdd", CultureInfo.InvariantCulture), Nothing)

        param.Polia("Rodic") = zrazka.Oid
        param.Polia("PlatnostOd") = pri
        ' An end of Nothing means open-ended, so only dates before the start count as suspended.
        param.Polia("DocasnePozastavene") = (pri < obdobieOd) OrElse ((obdobieDo <> Nothing) AndAlso (pri > obdobieDo))

        ' Dates come in ascending order, so the last one not after DatumStavu becomes the current
        ' parameter set.
        If pri <= DatumStavu Then

          aktualny = param

        End If

      Next

      ' Stays Nothing only when every date is after DatumStavu.
      If aktualny IsNot Nothing Then

        zrazka.Polia("Parametre") = Ref(aktualny)

      End If

    Next

  End Sub

  ''' <summary>
  ''' Prevedie obdobie v tvare RRRRMM na prvý deň mesiaca, alebo pri konci obdobia
  ''' na posledný deň mesiaca.
  ''' </summary>
  Private Function ObdobiePlatnosti(text As String, koniec As Boolean) As Date

    ' An empty period or "000000" means no limit: a start becomes 1 January of the configured year
    ' and an end becomes Nothing.
    If text = "" OrElse text = "000000" Then

      Return If(koniec, Nothing, New Date(Konfiguracia.Rok, 1, 1))

    End If

    Dim datum As Date

    If Not Date.TryParseExact(text, "yyyyMM", CultureInfo.InvariantCulture, DateTimeStyles.None, datum) Then

      Vrat.Varovania.Add("Neplatné obdobie platnosti trvalého údaja; doplnená prázdna platnosť.")

      Return If(koniec, Nothing, New Date(Konfiguracia.Rok, 1, 1))

    End If

    ' An end period maps to the month's last day, e.g. "202402" gives 2024-02-29; a start gives
    ' the first day.
    Return If(koniec, datum.AddMonths(1).AddDays(-1), datum)

  End Function

  ''' <summary>
  ''' Pripraví bankový účet zamestnanca z údajov riadka. Ak riadok nemá IBAN ani číslo
  ''' účtu, vráti Nothing.
  ''' </summary>
  Private Function BankovyUcet(riadok As DataRow, zam As Integer, kluc As String) As Zaznam

    ' Spaces are removed so the IBAN in the plan key does not depend on how it was formatted.
    Dim iban As String = S(riadok, "IBAN").Replace(" ", "")
    Dim cislo As String = S(riadok, "UCET")

    ' An account number of "0" counts as missing.
    If iban = "" AndAlso (cislo = "" OrElse cislo = "0") Then

      Return Nothing

    End If

    ' The key combines the employee Oid with every account part, so identical details for the same
    ' employee always give the same key.
    Dim ucet As Zaznam = Pridaj(GetType(tBankovyUcet), "ucet:" & Zamestnanci(zam).Oid.ToString("N") & ":" & iban & ":" &
      S(riadok, "NUMKOD") & ":" & S(riadok, "PREDC") & ":" & cislo, Nothing)
    ucet.Polia("Kmen") = Ref(Zamestnanci(zam))
    ucet.Polia("KodBanky") = Hodnota(riadok, "NUMKOD", GetType(String))
    ucet.Polia("PredCisloUctu") = Hodnota(riadok, "PREDC", GetType(String))
    ucet.Polia("CisloUctu") = cislo
    ucet.Polia("IbanCisloUctu") = iban
    ucet.Polia("Swift") = Hodnota(riadok, "BIC", GetType(String))
    ' The bank institution is looked up by bank code only when a code is present.
    ucet.Polia("BankUstav") = If(S(riadok, "NUMKOD") <> "", Hladaj(GetType(tBankovyUstav), CriteriaOperator.Parse("Kod=?", S(riadok, "NUMKOD"))), CObj(DBNull.Value))
    Return ucet

  End Function

  Public Sub New(nastavenia As Nastavenia)

    If nastavenia Is Nothing Then

      Throw New ArgumentNullException("nastavenia")

    End If

    Konfiguracia = nastavenia

  End Sub

  ''' <summary>
  ''' Pripraví plán importu bez zápisu a vráti výsledok analýzy.
  ''' </summary>
  Public Function Analyzuj() As Vysledok

    ' Builds the plan without touching any database.
    Priprav()
    Return Vrat

  End Function

  ''' <summary>
  ''' Pripraví plán importu, overí cieľ a pri povolenom uložení zapíše plán do databázy.
  ''' </summary>
  Public Function Importuj(aplikacia As AplikaciaDataEcosun, Optional ulozit As Boolean = False, Optional ocakavanyKontrolnySucet As String = Nothing) As Vysledok

    If aplikacia Is Nothing Then

      Throw New ArgumentNullException("aplikacia")

    End If

    Priprav()

    ' Returns early when preparation already ruled out an import.
    If Not Vrat.MoznoImportovat Then

      Return Vrat

    End If

    ' The target must be the PAM module, opened in the imported year, with its period equal to the
    ' month of DatumStavu.
    If aplikacia.ROT Is Nothing OrElse aplikacia.ROT.AppRok Is Nothing OrElse
      aplikacia.ROT.AppRok.Rok <> Konfiguracia.Rok.ToString(CultureInfo.InvariantCulture) OrElse
      aplikacia.ROT.Aplikacia <> eAplikaciaTyp.Pam OrElse
      aplikacia.ROT.Obdobie <> DatumStavu.Month Then

      Throw New InvalidOperationException("Cieľ musí byť otvorený v module PAM, v importovanom roku a v poslednom zdrojovom mesiaci.")

    End If

    ' A save needs the caller to pass the exact checksum of this analysis, compared ordinally.
    If ulozit AndAlso Not String.Equals(ocakavanyKontrolnySucet, Vrat.KontrolnySucet, StringComparison.Ordinal) Then

      Throw New InvalidOperationException("Pred zápisom treba odsúhlasiť kontrolný súčet aktuálnej analýzy.")

    End If

    Using uow As New UnitOfWorkEcoSun(aplikacia)

      Dim cieloveObjekty As New Dictionary(Of Zaznam, XPObjectObneDor)()
      Dim odkazy As New Dictionary(Of Odkaz, Object)()
      ' MoznoImportovat is checked again after OverCiel, so a run with ulozit False still gets
      ' target verification.
      OverCiel(uow, cieloveObjekty, odkazy)

      If Not Vrat.MoznoImportovat OrElse Not ulozit Then

        Return Vrat

      End If

      ' Source files are re-hashed just before writing; any change throws before anything is
      ' written.
      For Each subor As KeyValuePair(Of String, String) In Subory

        If HashSuboru(subor.Key) <> subor.Value Then

          Throw New IOException("Zdrojový snapshot sa počas prípravy zmenil.")

        End If

      Next

      ZapisPlan(uow, cieloveObjekty, odkazy)
      ' Set only after ZapisPlan has committed.
      Vrat.Ulozene = True

    End Using

    Return Vrat

  End Function

  ''' <summary>
  ''' Vytvorí chýbajúce cieľové objekty, naplní ich polia z plánu a potvrdí zmeny.
  ''' Číselníky sa nezapisujú.
  ''' </summary>
  Private Sub ZapisPlan(uow As UnitOfWorkEcoSun, cieloveObjekty As Dictionary(Of Zaznam, XPObjectObneDor), odkazy As Dictionary(Of Odkaz, Object))

    ' The first pass marks code-list plans as skipped and creates objects for plans that have no
    ' target. This relies on cieloveObjekty holding an entry for every plan.
    For Each plan As Zaznam In Zaznamy.Values

      If JeCiselnik(plan.Typ) OrElse plan.KriteriaCiselnika IsNot Nothing Then

        plan.Preskocit = True
        cieloveObjekty(plan) = Nothing

      End If

      If plan.Preskocit Then

        Continue For

      End If

      If cieloveObjekty(plan) Is Nothing Then

        Dim objekt As XPObjectObneDor = DirectCast(Activator.CreateInstance(plan.Typ, New Object() {uow}), XPObjectObneDor)
        ' The planned Oid is copied so that references planned between records point at the same
        ' object.
        objekt.Oid = plan.Oid
        cieloveObjekty(plan) = objekt

      End If

    Next

    ' Fields are filled only after every target object exists, so references resolve regardless of
    ' plan order.
    For Each plan As Zaznam In Zaznamy.Values

      If plan.Preskocit Then

        Continue For

      End If

      Dim objekt As XPObjectObneDor = cieloveObjekty(plan)

      If plan.KriteriaCiselnika IsNot Nothing AndAlso Not uow.IsNewObject(objekt) Then

        Continue For

      End If

      For Each pole As KeyValuePair(Of String, Object) In plan.Polia

        Dim hodnota As Object = pole.Value

        If TypeOf hodnota Is Odkaz Then

          Dim cielovyOdkaz As Odkaz = DirectCast(hodnota, Odkaz)
          ' A reference to a plan resolves to that plan's target object, which is Nothing for
          ' skipped plans; other references use values already resolved in odkazy.
          hodnota = If(cielovyOdkaz.Plan IsNot Nothing, cieloveObjekty(cielovyOdkaz.Plan), odkazy(cielovyOdkaz))

        End If

        Try

          ' DBNull is written as Nothing.
          objekt.SetMemberValue(pole.Key, If(Convert.IsDBNull(hodnota), Nothing, hodnota))

        Catch chyba As Exception When JeChybaUdaja(chyba)

          ' A rejected value is replaced by Nothing with a warning; if clearing fails too, the
          ' field is left as it is.
          Vrat.Varovania.Add("Neplatné cieľové pole " & plan.Typ.Name & "." & pole.Key & ": doplnená prázdna hodnota.")

          Try

            objekt.SetMemberValue(pole.Key, Nothing)

          Catch opakovanaChyba As Exception When JeChybaUdaja(opakovanaChyba)

          End Try

        End Try

      Next

    Next

    ' All created and changed objects are committed together at the end.
    uow.CommitChanges()

  End Sub

  ''' <summary>
  ''' Určí, či typ predstavuje číselník, ktorý sa importom nezapisuje.
  ''' </summary>
  Private Shared Function JeCiselnik(typ As Type) As Boolean

    ' Bank accounts and tKmenParametre are checked first, so neither the attribute nor the list
    ' below can mark them as code lists.
    If GetType(tBankovyUcet).IsAssignableFrom(typ) OrElse GetType(tKmenParametre).IsAssignableFrom(typ) Then

      Return False

    End If

    Dim atribut As TypTabulkyAttribute = DirectCast(Attribute.GetCustomAttribute(typ, GetType(TypTabulkyAttribute), True), TypTabulkyAttribute)

    If atribut IsNot Nothing AndAlso atribut.JetoCiselnik = TypTabulkyAttribute.Ciselnik.Ano Then

      Return True

    End If

    ' IsAssignableFrom also counts subclasses of these types as code lists.
    Return {GetType(tBankovyUstav), GetType(tRodinnyStav), GetType(tCisPracFunkciaPam), GetType(tObce), GetType(tTitul), GetType(tTitulZa),
      GetType(tStat), GetType(tHS), GetType(tSKISCO08), GetType(tPlanovacieKalendare), GetType(tPlanovaciKalendarDni), GetType(tSocPoistovna),
      GetType(tZdravPoistovna), GetType(tNajvyssieVzdelanieTR), GetType(tcisDruhZamestnania), GetType(tcisDruhRLFO), GetType(tCisDovodPrerusenia),
      GetType(tDefiniciaMzdovaPolozka), GetType(tTypCisla)}.Any(Function(ciselnik) ciselnik.IsAssignableFrom(typ))

  End Function

  ''' <summary>
  ''' Určí, či chyba vznikla z neplatného údaja, ktorý možno nahradiť prázdnou hodnotou.
  ''' </summary>
  Private Shared Function JeChybaUdaja(chyba As Exception) As Boolean

    ' Unwraps reflection wrappers recursively, so an error thrown by a setter is judged by its
    ' inner exception.
    If TypeOf chyba Is TargetInvocationException AndAlso chyba.InnerException IsNot Nothing Then

      Return JeChybaUdaja(chyba.InnerException)

    End If

    ' Any other exception type is not treated as a data error and propagates.
    Return TypeOf chyba Is ArgumentException OrElse TypeOf chyba Is InvalidDataException OrElse TypeOf chyba Is FormatException OrElse
      TypeOf chyba Is InvalidCastException OrElse TypeOf chyba Is OverflowException OrElse TypeOf chyba Is InvalidOperationException OrElse
      TypeOf chyba Is KeyNotFoundException OrElse TypeOf chyba Is NullReferenceException OrElse TypeOf chyba Is IndexOutOfRangeException

  End Function

End Class
End Namespace
