' Imports three Visual FoxPro tables from a given folder into the payroll data store: family
' members, employee deductions and employment contracts. Each routine opens the folder through the
' VFP OLE DB provider and reads the whole table into the JRSKmen DataSet through the adapter
' field. It then walks the rows inside one UnitOfWorkEcoSun. Every row is tied to an existing
' tPamKmen by a birth number; rows with no birth number, or whose employee is not found, are
' skipped. A matching record is updated, or a new one is created, and each row is saved and
' committed on its own. The Informuj event reports before and after the loop.
Imports VfpOleDb
Imports System.Globalization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class ImportJRS
  Implements IDisposable

#Region "Import rodinných príslušníkov"
  ''' <summary>
  ''' Imports hl_rodina.dbf. Column A is the employee's birth number and H is the family member's,
  ''' both passed through Retazce.IbaCisla. A family record is keyed by employee plus member birth
  ''' number, so running the import again updates records rather than duplicating them. Returns
  ''' without doing anything when the file is missing.
  ''' </summary>
  Private Sub ImportRodinyBWSoft(ByVal lAdresaWinPAM As String)
    Dim AdresarWinPam As String = Retazce.AddBs(lAdresaWinPAM)
    Dim SuborDBF As String = "hl_rodina.dbf"
    If Not My.Computer.FileSystem.FileExists(AdresarWinPam & SuborDBF) Then Exit Sub
    ' The folder, not the file, is the data source; the provider treats each DBF in it as a table.
    Dim lpcs As String = "Provider=VFPOLEDB.1;Data Source=" & AdresarWinPam
    Dim selectStatement = String.Empty
    Using oleConnect As New OleDbConnection(lpcs)
      oleConnect.Open()
      ' Set Deleted Off makes rows marked for deletion part of the result, and the query exposes
      ' that mark as del_zaznam. Deleted rows therefore reach the loop like any other row.
      Dim cmd1 As New OleDbCommand("Set Deleted Off", oleConnect)
      cmd1.ExecuteNonQuery()
      Dim cmdNull1 As New OleDbCommand("Set Null On", oleConnect)
      cmdNull1.ExecuteNonQuery()
      selectStatement = $"Select deleted() As del_zaznam, hl_rodina.* From {AdresarWinPam}{SuborDBF}"
      Dim DatumSporadania As New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
      Me.adapter = New OleDbDataAdapter(selectStatement, oleConnect)
      JRSKmen = New DataSet()
      ' The filled table is named after the file, so the lookup on the next line must use the same
      ' SuborDBF string.
      Me.adapter.Fill(JRSKmen, SuborDBF)
      Dim VyuctovanieDT As DataTable = JRSKmen.Tables(SuborDBF)
      Dim PocetRiadkov As Integer = VyuctovanieDT.Rows.Count
      Using uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim enuTypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
        Dim VlastnaOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
        Dim AktualnyZaznam As Integer = 0
        Dim original As Integer = 0
        ' The start notice carries the total row count; the closing notice after the loop passes
        ' 0.
        RaiseEvent Informuj("Import rodinných príslušníkov", String.Empty, String.Empty, -1, VyuctovanieDT.Rows.Count)
        For Each rolDtaRow As DataRow In VyuctovanieDT.Rows
          Dim RodneCislo As String = String.Empty
          Dim RodneCisloRodiny As String = String.Empty
          RodneCislo = Retazce.IbaCisla(rolDtaRow("A").ToString.Trim)
          RodneCisloRodiny = Retazce.IbaCisla(rolDtaRow("H").ToString.Trim)
          original += 1
          ' Rows missing either birth number are skipped before any database lookup.
          If String.IsNullOrEmpty(RodneCisloRodiny) Then Continue For
          If String.IsNullOrEmpty(RodneCislo) Then Continue For
          ' This import never creates tPamKmen, so employees must already be in the store;
          ' otherwise every row is skipped here.
          Dim lKmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=?", RodneCislo))
          If lKmen Is Nothing Then Continue For
          Dim lRodina = uow.FindObject(Of tPamRodina)(CriteriaOperator.Parse($"{NameOf(tPamRodina.PamKmen)}=? And {NameOf(tPamRodina.RodneCislo)}=?", lKmen.Oid, RodneCisloRodiny))
          If lRodina Is Nothing Then
            lRodina = New tPamRodina(uow) With {
              .RodneCislo = RodneCisloRodiny,
              .PamKmen = lKmen
            }
          End If
          ' Each field is overwritten only when its column is non-empty, so blank columns keep the
          ' values already stored on an existing record.
          If Not String.IsNullOrEmpty(rolDtaRow("B").ToString.Trim) Then lRodina.Meno = rolDtaRow("B").ToString.Trim
          ' Unlike the other fields, an empty C does not keep the stored surname; it falls back to
          ' the employee's surname.
          If Not String.IsNullOrEmpty(rolDtaRow("C").ToString.Trim) Then lRodina.Priezvisko = rolDtaRow("C").ToString.Trim Else lRodina.Priezvisko = lKmen.Priezvisko
          ' CType from String to an enum goes through a numeric conversion, so D must hold the
          ' enum's number; text such as a member name throws InvalidCastException.
          If Not String.IsNullOrEmpty(rolDtaRow("D").ToString.Trim) Then lRodina.TypOsoby = CType(rolDtaRow("D").ToString.Trim, enumTypOsoby)
          ' Titles are resolved through DatoveFunkciePAM lookups that run inside the same unit of
          ' work.
          If Not String.IsNullOrEmpty(rolDtaRow("E").ToString.Trim) Then lRodina.TitulPred = DatoveFunkciePAM.DajMiTitulPredMenom(uow, rolDtaRow("E").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("F").ToString.Trim) Then lRodina.RodnePriezvisko = rolDtaRow("F").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("G").ToString.Trim) Then lRodina.TitulZa = DatoveFunkciePAM.DajMiTitulZaMenom(uow, rolDtaRow("G").ToString.Trim)
          ' Dates are parsed with Slovak culture, day before month, so 05.03.2010 becomes 5 March
          ' 2010.
          If Not String.IsNullOrEmpty(rolDtaRow("I").ToString.Trim) Then lRodina.DatumNarodenia = Date.Parse(rolDtaRow("I").ToString.Trim, CultureInfo.CreateSpecificCulture("sk-SK"))
          ' CBool accepts True/False text and numeric text, where any nonzero number is True;
          ' other text throws.
          If Not String.IsNullOrEmpty(rolDtaRow("J").ToString.Trim) Then lRodina.DanovyBonus = CBool(rolDtaRow("J").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("K").ToString.Trim) Then lRodina.VyzivovanaOsoba = CBool(rolDtaRow("K").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("L").ToString.Trim) Then lRodina.ZdravotnePostihnutie = CBool(rolDtaRow("L").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("M").ToString.Trim) Then
            lRodina.BonusOd = Date.Parse(rolDtaRow("M").ToString.Trim, CultureInfo.CreateSpecificCulture("sk-SK"))
            ' Dates before 1900 are treated as absent: a parsed 01.01.1800 is replaced by Nothing.
            If lRodina.BonusOd.Year < 1900 Then lRodina.BonusOd = Nothing
          End If
          If Not String.IsNullOrEmpty(rolDtaRow("N").ToString.Trim) Then
            lRodina.BonusDo = Date.Parse(rolDtaRow("N").ToString.Trim, CultureInfo.CreateSpecificCulture("sk-SK"))
            If lRodina.BonusDo.Year < 1900 Then lRodina.BonusDo = Nothing
          End If
          ' Committing per row makes the record visible to FindObject for later rows, so a key
          ' repeated in the file updates the same record. It also means rows processed before a
          ' failing row stay committed.
          lRodina.Save()
          uow.CommitChanges()
        Next
        RaiseEvent Informuj("Import rodinných príslušníkov ukončený - OK", String.Empty, String.Empty, -2, 0)
      End Using
    End Using
    ' Drops the filled DataSet once the connection has closed.
    JRSKmen = Nothing
  End Sub
#End Region

#Region "Import zrazky"
  ''' <summary>
  ''' Imports hl_zrazky.dbf deductions. A deduction is matched on employee, amount owed (F) and
  ''' variable symbol (N). If either value changes in the source, a new record is created and the
  ''' old one is left as it was.
  ''' </summary>
  Private Sub ImportZrazokBWSoft(ByVal lAdresaWinPAM As String)
    Dim AdresarWinPam As String = Retazce.AddBs(lAdresaWinPAM)
    Dim SuborDBF As String = "hl_zrazky.dbf"
    If Not My.Computer.FileSystem.FileExists(AdresarWinPam & SuborDBF) Then Exit Sub
    Dim lpcs As String = "Provider=VFPOLEDB.1;Data Source=" & AdresarWinPam
    Dim selectStatement = String.Empty
    Using oleConnect As New OleDbConnection(lpcs)
      oleConnect.Open()
      Dim cmd1 As New OleDbCommand("Set Deleted Off", oleConnect)
      cmd1.ExecuteNonQuery()
      Dim cmdNull1 As New OleDbCommand("Set Null On", oleConnect)
      cmdNull1.ExecuteNonQuery()
      selectStatement = $"Select deleted() As del_zaznam, hl_zrazky.* From {AdresarWinPam}{SuborDBF}"
      Dim DatumSporadania As New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
      Me.adapter = New OleDbDataAdapter(selectStatement, oleConnect)
      JRSKmen = New DataSet()
      Me.adapter.Fill(JRSKmen, SuborDBF)
      Dim VyuctovanieDT As DataTable = JRSKmen.Tables(SuborDBF)
      Dim PocetRiadkov As Integer = VyuctovanieDT.Rows.Count
      Using uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim enuTypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
        Dim VlastnaOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
        Dim AktualnyZaznam As Integer = 0
        Dim original As Integer = 0
        RaiseEvent Informuj("Import zrážok zamestnancov", String.Empty, String.Empty, -1, VyuctovanieDT.Rows.Count)
        For Each rolDtaRow As DataRow In VyuctovanieDT.Rows
          Dim RodneCislo As String = String.Empty
          RodneCislo = Retazce.IbaCisla(rolDtaRow("A").ToString.Trim)
          Dim DlznaSuma As Decimal = 0D
          ' F is converted before the skip checks, so every row needs a numeric F, even one
          ' without a birth number; an empty F throws.
          DlznaSuma = CDec(rolDtaRow("F").ToString.Trim)
          Dim VariabilnySymbol As String = rolDtaRow("N").ToString.Trim
          original += 1
          If String.IsNullOrEmpty(RodneCislo) Then Continue For
          Dim lKmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=?", RodneCislo))
          If lKmen Is Nothing Then Continue For
          Dim lZrazka = uow.FindObject(Of tPamZrazky)(CriteriaOperator.Parse($"{NameOf(tPamZrazky.Zamestnanec)}=? And {NameOf(tPamZrazky.DlznaSuma)}=? And {NameOf(tPamZrazky.VariabilnySymbol)}=?", lKmen.Oid, DlznaSuma, VariabilnySymbol))
          If lZrazka Is Nothing Then
            lZrazka = New tPamZrazky(uow) With {
            .Zamestnanec = lKmen,
            .DlznaSuma = DlznaSuma,
            .VariabilnySymbol = VariabilnySymbol
            }
          End If
          ' B goes through the same numeric enum conversion; when B is empty the type defaults to
          ' Nepovinné_zrážky.
          If Not String.IsNullOrEmpty(rolDtaRow("B").ToString.Trim) Then
            lZrazka.TypZrazky = CType(rolDtaRow("B").ToString.Trim, enumTypZrazky)
          Else
            lZrazka.TypZrazky = enumTypZrazky.Nepovinné_zrážky
          End If
          ' For compulsory deductions, an empty C leaves DruhZrazky as it is: either the new
          ' object's value or the stored one. Other types fall back to 8.
          If lZrazka.TypZrazky = enumTypZrazky.Povinné_zrážky Then
            If Not String.IsNullOrEmpty(rolDtaRow("C").ToString.Trim) Then lZrazka.DruhZrazky = CInt(rolDtaRow("C").ToString.Trim)
          Else
            If Not String.IsNullOrEmpty(rolDtaRow("C").ToString.Trim) Then
              lZrazka.DruhZrazky = CInt(rolDtaRow("C").ToString.Trim)
            Else
              lZrazka.DruhZrazky = 8
            End If
          End If
          ' Same date rule as elsewhere: Slovak day-month order, and years before 1900 become
          ' Nothing.
          If Not String.IsNullOrEmpty(rolDtaRow("D").ToString.Trim) Then
            lZrazka.DatumDorucenia = Date.Parse(rolDtaRow("D").ToString.Trim, CultureInfo.CreateSpecificCulture("sk-SK"))
            If lZrazka.DatumDorucenia.Year < 1900 Then lZrazka.DatumDorucenia = Nothing
          End If
          ' F and N are applied again here; their values equal the lookup key, so a matched
          ' record's key does not change.
          If Not String.IsNullOrEmpty(rolDtaRow("F").ToString.Trim) Then lZrazka.DlznaSuma = CDec(rolDtaRow("F").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("G").ToString.Trim) Then lZrazka.Mesacne = CDec(rolDtaRow("G").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("H").ToString.Trim) Then lZrazka.Zrazka = CDec(rolDtaRow("H").ToString.Trim)
          ' PoslednaZrazka is copied as text, unlike the numeric columns around it.
          If Not String.IsNullOrEmpty(rolDtaRow("I").ToString.Trim) Then lZrazka.PoslednaZrazka = rolDtaRow("I").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("J").ToString.Trim) Then lZrazka.Zrazene = CDec(rolDtaRow("J").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("K").ToString.Trim) Then lZrazka.Zostatok = CDec(rolDtaRow("K").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("L").ToString.Trim) Then
            lZrazka.ZrazatDo = Date.Parse(rolDtaRow("L").ToString.Trim, CultureInfo.CreateSpecificCulture("sk-SK"))
            If lZrazka.ZrazatDo.Year < 1900 Then lZrazka.ZrazatDo = Nothing
          End If
          If Not String.IsNullOrEmpty(rolDtaRow("M").ToString.Trim) Then lZrazka.Popis = rolDtaRow("M").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("N").ToString.Trim) Then lZrazka.VariabilnySymbol = rolDtaRow("N").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("O").ToString.Trim) Then lZrazka.KonstantnySymbol = rolDtaRow("O").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("P").ToString.Trim) Then lZrazka.SpecifickySymbol = rolDtaRow("P").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("R").ToString.Trim) Then lZrazka.SpravaPrePrijimatela = rolDtaRow("R").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("S").ToString.Trim) Then lZrazka.MesacnaZrazka = CBool(rolDtaRow("S").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("T").ToString.Trim) Then lZrazka.NazovZrazky = rolDtaRow("T").ToString.Trim
          ' Saved and committed per row, so a repeated key in the file updates the record created
          ' by an earlier row.
          lZrazka.Save()
          uow.CommitChanges()
        Next
        RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)
      End Using
    End Using
    JRSKmen = Nothing
    ' After the loop, Platnost is set to Nothing on tKmen and tPamPracovnyPomer.
    tKmen.Platnost = Nothing
    tKmen.Platnost = Nothing
    tPamPracovnyPomer.Platnost = Nothing
  End Sub
#End Region

#Region "Import pracovných pomerov"
  ''' <summary>
  ''' Imports hl_pracovnepomery.dbf employment contracts. Unlike the other imports, a contract is
  ''' found only by its number in A. The employee from B is assigned only when a new contract is
  ''' created, so an existing contract keeps its employee. For example, two rows with A=12 and
  ''' different existing employees both update contract 12.
  ''' </summary>
  Private Sub ImportPracovnychPomerovBWSoft(ByVal lAdresaWinPAM As String)
    Dim AdresarWinPam As String = Retazce.AddBs(lAdresaWinPAM)
    Dim SuborDBF As String = "hl_pracovnepomery.dbf"
    If Not My.Computer.FileSystem.FileExists(AdresarWinPam & SuborDBF) Then Exit Sub
    Dim lpcs As String = "Provider=VFPOLEDB.1;Data Source=" & AdresarWinPam
    Dim selectStatement = String.Empty
    Using oleConnect As New OleDbConnection(lpcs)
      oleConnect.Open()
      Dim cmd1 As New OleDbCommand("Set Deleted Off", oleConnect)
      cmd1.ExecuteNonQuery()
      Dim cmdNull1 As New OleDbCommand("Set Null On", oleConnect)
      cmdNull1.ExecuteNonQuery()
      selectStatement = $"Select deleted() As del_zaznam, hl_pracovnepomery.* From {AdresarWinPam}{SuborDBF}"
      Dim DatumSporadania As New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
      Me.adapter = New OleDbDataAdapter(selectStatement, oleConnect)
      JRSKmen = New DataSet()
      Me.adapter.Fill(JRSKmen, SuborDBF)
      Dim VyuctovanieDT As DataTable = JRSKmen.Tables(SuborDBF)
      Dim PocetRiadkov As Integer = VyuctovanieDT.Rows.Count
      Using uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim enuTypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
        Dim lNastavenia As tNastaveniaPamGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        Dim AktualnyZaznam As Integer = 0
        Dim original As Integer = 0
        RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, VyuctovanieDT.Rows.Count)
        For Each rolDtaRow As DataRow In VyuctovanieDT.Rows
          Dim RodneCislo As String = String.Empty
          ' A is converted to Integer before the skip checks, so an empty or non-numeric A throws,
          ' even on rows that would be skipped.
          Dim lCislo As Integer = CInt(rolDtaRow("A").ToString.Trim)
          RodneCislo = Retazce.IbaCisla(rolDtaRow("B").ToString.Trim)
          original += 1
          If String.IsNullOrEmpty(RodneCislo) Then Continue For
          Dim lKmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=?", RodneCislo))
          If lKmen Is Nothing Then Continue For
          Dim lPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", lCislo))
          If lPracovnyPomer Is Nothing Then
            lPracovnyPomer = New tPamPracovnyPomer(uow) With {
              .Cislo = lCislo,
              .Zamestnanec = lKmen
            }
          End If
          ' Enum columns such as E, L and Aq must hold the enum's number, because CType from
          ' String converts numerically.
          If Not String.IsNullOrEmpty(rolDtaRow("E").ToString.Trim) Then lPracovnyPomer.PracovnyPomerPodlaZakona = CType(rolDtaRow("E").ToString.Trim, EnumPracovnyPomerPodlaZakona)
          If Not String.IsNullOrEmpty(rolDtaRow("F").ToString.Trim) Then
            lPracovnyPomer.Zaciatok = Date.Parse(rolDtaRow("F").ToString.Trim, CultureInfo.CreateSpecificCulture("sk-SK"))
            If lPracovnyPomer.Zaciatok.Year < 1900 Then lPracovnyPomer.Zaciatok = Nothing
          End If
          If Not String.IsNullOrEmpty(rolDtaRow("G").ToString.Trim) Then
            lPracovnyPomer.Koniec = Date.Parse(rolDtaRow("G").ToString.Trim, CultureInfo.CreateSpecificCulture("sk-SK"))
            If lPracovnyPomer.Koniec?.Year < 1900 Then lPracovnyPomer.Koniec = Nothing
          End If
          ' Code-list references (ISCO08, employment type, RLFO, work function) are looked up by
          ' key. An unknown code makes FindObject return Nothing, and that Nothing is assigned,
          ' clearing the reference.
          If Not String.IsNullOrEmpty(rolDtaRow("H").ToString.Trim) Then lPracovnyPomer.StatisISCO08 = uow.FindObject(Of tSKISCO08)(CriteriaOperator.Parse($"{NameOf(tSKISCO08.Kod)}=?", rolDtaRow("H").ToString.Trim))
          If Not String.IsNullOrEmpty(rolDtaRow("I").ToString.Trim) Then lPracovnyPomer.StatisNazovPracPozicie = rolDtaRow("I").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("K").ToString.Trim) Then lPracovnyPomer.DruhZamestnania = uow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse($"{NameOf(tcisDruhZamestnania.DruhZamestnania)}=?", rolDtaRow("K").ToString.Trim))
          If Not String.IsNullOrEmpty(rolDtaRow("L").ToString.Trim) Then lPracovnyPomer.TypPracovnehoPomeru = CType(rolDtaRow("L").ToString.Trim, EnumPracovnyPomerTyp)
          If Not String.IsNullOrEmpty(rolDtaRow("M").ToString.Trim) Then lPracovnyPomer.NepravidelnyPrijem = CBool(rolDtaRow("M").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("P").ToString.Trim) Then lPracovnyPomer.NeodhlasovatZPDohoda = CBool(rolDtaRow("P").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Q").ToString.Trim) Then lPracovnyPomer.NepocitajSocialnyFond = CBool(rolDtaRow("Q").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("W").ToString.Trim) Then lPracovnyPomer.PrispevokZPtel = CDec(rolDtaRow("W").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("X").ToString.Trim) Then lPracovnyPomer.PrispevokZPtelPerc = CDec(rolDtaRow("X").ToString.Trim)
          ' The planning calendar is set on every row to the one flagged Zakladny, replacing any
          ' calendar already on an existing contract.
          lPracovnyPomer.Parametre.PlanovaciKalendar = uow.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse($"{NameOf(tPlanovacieKalendare.Zakladny)}=?", True))
          If Not String.IsNullOrEmpty(rolDtaRow("Aa").ToString.Trim) Then lPracovnyPomer.Parametre.UvazokHodinZP = CDec(rolDtaRow("Aa").ToString.Trim)
          ' When the health-insurance weekly hours are zero, they fall back to TyzdenPracUvazok
          ' from the global payroll settings. This happens when Aa holds 0, or when Aa is empty
          ' and the stored value is zero.
          If lPracovnyPomer.Parametre.UvazokHodinZP = Decimal.Zero Then lPracovnyPomer.Parametre.UvazokHodinZP = lNastavenia.TyzdenPracUvazok
          If Not String.IsNullOrEmpty(rolDtaRow("Z").ToString.Trim) Then lPracovnyPomer.Parametre.UvazokHodin = CDec(rolDtaRow("Z").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Ab").ToString.Trim) Then lPracovnyPomer.Parametre.DruhRLFO = uow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse($"{NameOf(tcisDruhRLFO.TypZamestnancaSP)}=?", rolDtaRow("Ab").ToString.Trim))
          If Not String.IsNullOrEmpty(rolDtaRow("Ac").ToString.Trim) Then lPracovnyPomer.Parametre.VykonPraceStat = rolDtaRow("Ac").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("Ad").ToString.Trim) Then lPracovnyPomer.Parametre.VynimkaStudent = CBool(rolDtaRow("Ad").ToString.Trim)
          ' Fund flags Ae to Al are applied only when Am is true, and then each of them must hold
          ' boolean text, since CBool on empty text throws. When Am is empty or false, the stored
          ' flags are left untouched.
          If Not String.IsNullOrEmpty(rolDtaRow("Am").ToString.Trim) AndAlso CBool(rolDtaRow("Am").ToString.Trim) Then
            lPracovnyPomer.Parametre.FondyPevneNastavenie = CBool(rolDtaRow("Am").ToString.Trim)
            lPracovnyPomer.Parametre.Zdravotne = CBool(rolDtaRow("Ae").ToString.Trim)
            lPracovnyPomer.Parametre.Nemocenske = CBool(rolDtaRow("Af").ToString.Trim)
            lPracovnyPomer.Parametre.Starobne = CBool(rolDtaRow("Ag").ToString.Trim)
            lPracovnyPomer.Parametre.Invalidne = CBool(rolDtaRow("Ah").ToString.Trim)
            lPracovnyPomer.Parametre.VNezamestnanosti = CBool(rolDtaRow("Ai").ToString.Trim)
            lPracovnyPomer.Parametre.Urazove = CBool(rolDtaRow("Aj").ToString.Trim)
            lPracovnyPomer.Parametre.RezervnyFond = CBool(rolDtaRow("Ak").ToString.Trim)
            lPracovnyPomer.Parametre.Garancne = CBool(rolDtaRow("Al").ToString.Trim)
          End If
          If Not String.IsNullOrEmpty(rolDtaRow("An").ToString.Trim) Then lPracovnyPomer.Parametre.UplatnitBonus = CBool(rolDtaRow("An").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Ao").ToString.Trim) Then lPracovnyPomer.Parametre.UplatnitNezdanitelneMinimum = CBool(rolDtaRow("Ao").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Ap").ToString.Trim) Then lPracovnyPomer.Parametre.StupenNarocnosti = CInt(rolDtaRow("Ap").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Aq").ToString.Trim) Then lPracovnyPomer.Parametre.DruhPracovnehoPomeru = CType(rolDtaRow("Aq").ToString.Trim, enumDruhPracovnehoPomeru)
          If Not String.IsNullOrEmpty(rolDtaRow("As").ToString.Trim) Then lPracovnyPomer.Parametre.PamSOLLATRACisloZmluvy = rolDtaRow("As").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("At").ToString.Trim) Then lPracovnyPomer.Parametre.PamSOLLATRAVyskaPrispevku = CDec(rolDtaRow("At").ToString.Trim)
          ' The colon keeps both assignments under the If, so ZalohaNaUcet mirrors NaUcet only
          ' when Au is filled.
          If Not String.IsNullOrEmpty(rolDtaRow("Au").ToString.Trim) Then lPracovnyPomer.Parametre.NaUcet = CBool(rolDtaRow("Au").ToString.Trim) : lPracovnyPomer.Parametre.ZalohaNaUcet = lPracovnyPomer.Parametre.NaUcet
          If Not String.IsNullOrEmpty(rolDtaRow("Av").ToString.Trim) Then lPracovnyPomer.Parametre.PripStazeneProstredieSadzba = CDec(rolDtaRow("Av").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Aw").ToString.Trim) Then lPracovnyPomer.Parametre.PrispevokOdbody = CBool(rolDtaRow("Aw").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Ax").ToString.Trim) Then lPracovnyPomer.Parametre.PracovnaFunkcia = uow.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse($"{NameOf(tCisPracFunkciaPam.Kod)}=?", rolDtaRow("Ax").ToString.Trim))
          ' Runs whenever NaUcet is true, including when that value was kept from an earlier
          ' import because Au is empty.
          If lPracovnyPomer.Parametre.NaUcet Then lPracovnyPomer.Parametre.BankovyUcet = uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{NameOf(tBankovyUcet.IBAN)}=? And {NameOf(tBankovyUcet.Kmen)}=?", lKmen.Oid))
          If Not String.IsNullOrEmpty(rolDtaRow("Ba").ToString.Trim) Then lPracovnyPomer.Parametre.BankovyUcetVS = rolDtaRow("Ba").ToString.Trim
          ' Bb is converted without an emptiness check, so every processed row needs a numeric
          ' value there.
          lPracovnyPomer.Parametre.OdmenovanieDohody = CType(rolDtaRow("Bb").ToString.Trim, enumDruhOdmenovaniaDohody)
          If Not String.IsNullOrEmpty(rolDtaRow("Bc").ToString.Trim) Then lPracovnyPomer.Parametre.M1_090 = CDec(rolDtaRow("Bc").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Bd").ToString.Trim) Then lPracovnyPomer.Parametre.PodlaZahrLegislativy = CBool(rolDtaRow("Bd").ToString.Trim)
          If Not String.IsNullOrEmpty(rolDtaRow("Bf").ToString.Trim) Then lPracovnyPomer.Parametre.MiestoVykonuPrace = rolDtaRow("Bf").ToString.Trim
          If Not String.IsNullOrEmpty(rolDtaRow("Br").ToString.Trim) Then lPracovnyPomer.ICPVznec = rolDtaRow("Br").ToString.Trim

          ' Commit per row, as in the other imports: later rows with the same contract number find
          ' this record.
          lPracovnyPomer.Save()
          uow.CommitChanges()
        Next
        RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)
      End Using
    End Using
    ' Releases the DataSet and clears the same Platnost values as the deductions import.
    JRSKmen = Nothing
    tKmen.Platnost = Nothing
    tKmen.Platnost = Nothing
    tPamPracovnyPomer.Platnost = Nothing
  End Sub
#End Region

End Class
