' Reads the employee card table hl_personal.dbf from a WinPAM folder through the Visual FoxPro OLE
' DB provider and matches its rows with employee records in an XPO unit of work.
' KontrolaOsobyBWSoft handles birth numbers that have no payroll employee in the own organization.
' For each of them it looks for a plain person record with the same number and passes that
' record's Oid to ZmenTypOsobaNaPamKmen. ImportPersonalBWSoft creates or updates a tPamKmen for
' each birth number, field by field, from the lettered columns of the same table. Both methods
' load rows through the class fields adapter and JRSKmen, raise Informuj with code -1 and the row
' total at the start and -2 at the end, and commit after every processed row.
Imports VfpOleDb
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportJRS
    Implements IDisposable

    ''' <summary>
    ''' Handles every row of hl_personal.dbf, including rows flagged as deleted. For a row with a
    ''' nonempty birth number and no tPamKmen in the own organization, it searches tOsoba by the
    ''' same number and organization and hands any match to ZmenTypOsobaNaPamKmen. If the table file
    ''' is missing, it returns at once without raising any event.
    ''' </summary>
    Private Sub KontrolaOsobyBWSoft(ByVal lAdresaWinPAM As String)
        ' The folder path is joined directly to the table name below, both for the existence check
        ' and inside the FROM clause.
        Dim mAdresaWinPAM As String = Retazce.AddBs(lAdresaWinPAM)
        Dim mKartaZamestnanca As String = "hl_personal.dbf"
        If My.Computer.FileSystem.FileExists(mAdresaWinPAM & mKartaZamestnanca) = False Then
            Exit Sub
        End If
        ' The folder itself is the data source, and the SQL then names the table by its full path.
        Dim cesta As String = "Provider=VFPOLEDB.1;Data Source=" & mAdresaWinPAM
        Dim sqlstring As String = String.Empty
        Dim mDatumMinPlatnosti As Date
        Using conn As OleDbConnection = New OleDbConnection(cesta)
            conn.Open()
            ' With Deleted Off, rows flagged as deleted in the DBF are still returned, so the
            ' check also covers people removed from the source; deleted() exposes that flag as
            ' del_zaznam.
            Dim vp As New OleDbCommand("Set Deleted Off", conn)
            vp.ExecuteNonQuery()
            Dim vp1 As New OleDbCommand("Set Null On", conn)
            vp1.ExecuteNonQuery()
            sqlstring = String.Format("SELECT deleted() as del_zaznam, A as osc, B as rodcislo FROM {0}{1}", mAdresaWinPAM, mKartaZamestnanca)
            mDatumMinPlatnosti = New Date(Me.AplikaciaData.ROT.AppRok.Rok, Me.AplikaciaData.ROT.Obdobie, 1)

            ' adapter and JRSKmen are class fields that the import method uses too, so each call
            ' replaces whatever the other one left in them.
            adapter = New OleDbDataAdapter(sqlstring, conn)
            JRSKmen = New DataSet
            ' Fill names the DataTable after the file name, and the next line fetches it by that
            ' same key.
            adapter.Fill(JRSKmen, mKartaZamestnanca)
            Dim JRSKmenDataTable As DataTable = JRSKmen.Tables(mKartaZamestnanca)
            Dim JRSKmenCount As Integer = JRSKmenDataTable.Rows.Count

            ' One unit of work serves the whole loop, but it is committed after each row, so rows
            ' handled before an exception stay saved.
            Using Session As New UnitOfWorkEcoSun(Me.AplikaciaData)
                Dim TypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim status As Integer = 0
                Dim pocitadlo As Integer = 0
                RaiseEvent Informuj("Kontrola zamestnancov", String.Empty, String.Empty, -1, JRSKmenDataTable.Rows.Count)
                Dim OsobaKmen As tOsoba
                Dim PAMKmen As tPamKmen
                For Each JRSKmenRow As DataRow In JRSKmenDataTable.Rows
                    PAMKmen = Nothing
                    Dim OSC As Integer = JRSKmenRow.Item("A").ToString.Trim
                    Dim RC As String = String.Empty
                    RC = Retazce.IbaCisla(JRSKmenRow.Item("B").ToString.Trim)
                    ' A row whose cleaned birth number comes out empty is skipped and not counted.
                    If String.IsNullOrEmpty(RC) = True Then
                        Continue For
                    Else
                        pocitadlo += 1
                        ' The lookup is limited to the own organization, so a payroll record with
                        ' the same birth number in another organization does not stop the
                        ' conversion. The positional ? parameters take RC first, then the
                        ' organization Oid.
                        PAMKmen = Session.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tPamKmen.RodneCislo), NameOf(tPamKmen.Organizacia), NameOf(tOrganizacia.Oid)), RC, CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        If PAMKmen Is Nothing Then
                            OsobaKmen = Nothing
                            ' This search runs only when no payroll record was found. It looks for
                            ' a person with the same birth number and organization, and a match is
                            ' converted by its Oid as text within this same session.
                            OsobaKmen = Session.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tOsoba.RodneCislo), NameOf(tOsoba.Organizacia), NameOf(tOrganizacia.Oid)), RC, CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                            If OsobaKmen IsNot Nothing Then
                                ZmenTypOsobaNaPamKmen(Session, OsobaKmen.Oid.ToString)
                                OsobaKmen = Nothing
                            End If
                        End If
                        ' The commit runs for every row that has a birth number, even when nothing
                        ' changed, so each conversion is saved before the next row's lookups run.
                        Session.CommitChanges()
                    End If
                Next
                RaiseEvent Informuj("Kontrola zamestnancov", String.Empty, String.Empty, -2, 0)
            End Using
            ' JRSKmen is disposed here, while the import method sets it to Nothing instead.
            JRSKmen.Dispose()
        End Using
    End Sub
    ''' <summary>
    ''' Creates or updates a tPamKmen for each nonempty birth number in hl_personal.dbf, leaving out
    ''' rows deleted in the DBF. It copies names, dates, address, contacts, insurers, health and
    ''' marital status, and education codes from the lettered columns, then saves and commits each
    ''' row on its own.
    ''' </summary>
    Private Sub ImportPersonalBWSoft(ByVal lAdresaWinPAM As String)
        Dim mAdresaWinPAM As String = Retazce.AddBs(lAdresaWinPAM)
        Dim mKartaZamestnanca As String = "hl_personal.dbf"
        If My.Computer.FileSystem.FileExists(mAdresaWinPAM & mKartaZamestnanca) = False Then
            Exit Sub
        End If
        Dim cesta As String = "Provider=VFPOLEDB.1;Data Source=" & mAdresaWinPAM
        Dim sqlstring As String = String.Empty
        Dim mDatumMinPlatnosti As Date
        Using conn As OleDbConnection = New OleDbConnection(cesta)
            conn.Open()
            ' Deleted On, unlike the check pass, leaves rows flagged as deleted out of the import.
            Dim vp As New OleDbCommand("Set Deleted On", conn)
            vp.ExecuteNonQuery()
            Dim vp1 As New OleDbCommand("Set Null On", conn)
            vp1.ExecuteNonQuery()
            ' hl_personal.* returns all lettered columns read below, from A to Am, plus rodstav.
            sqlstring = String.Format("SELECT deleted() as del_zaznam, hl_personal.* From {0}{1}", mAdresaWinPAM, mKartaZamestnanca)
            mDatumMinPlatnosti = New Date(Me.AplikaciaData.ROT.AppRok.Rok, Me.AplikaciaData.ROT.Obdobie, 1)

            adapter = New OleDbDataAdapter(sqlstring, conn)
            JRSKmen = New DataSet
            adapter.Fill(JRSKmen, mKartaZamestnanca)
            Dim JRSKmenDataTable As DataTable = JRSKmen.Tables(mKartaZamestnanca)
            Dim JRSKmenDataCount As Integer = JRSKmenDataTable.Rows.Count
            Dim JRSKmenDataTableRow As DataRow


            Using Session As New UnitOfWorkEcoSun(Me.AplikaciaData)
                Dim TypOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim status As Integer = 0
                ' The own organization is loaded once into this session, so every newly created
                ' employee can be linked to an object of the same session.
                Dim SpolocnostPredviaz As tOrganizacia = Session.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(NameOf(XpoEcoSun.Oid) & "=?", CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                Dim pocitadlo As Integer = 0

                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, JRSKmenDataTable.Rows.Count)
                Dim zamestnanec As tPamKmen
                For Each JRSKmenDataTableRow In JRSKmenDataTable.Rows
                    Dim OSC As Integer = JRSKmenDataTableRow.Item("A").ToString.Trim

                    Dim RC As String = String.Empty
                    RC = Retazce.IbaCisla(JRSKmenDataTableRow.Item("B").ToString.Trim)
                    ' The counter goes up before the empty birth number check, so the running
                    ' number sent with code -3 also counts skipped rows.
                    pocitadlo += 1


                    If String.IsNullOrEmpty(RC) = True Then
                        Continue For
                    Else

                        ' Unlike the check pass, this lookup uses the birth number only, not the
                        ' organization. An existing payroll record of any organization is
                        ' therefore updated, and only a missing one is created with OSC, RC and
                        ' the own organization.
                        zamestnanec = Session.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamKmen.RodneCislo)), RC))
                        If zamestnanec Is Nothing Then
                            zamestnanec = New tPamKmen(Session) With {.OSC = OSC, .RodneCislo = RC, .Organizacia = SpolocnostPredviaz}
                        End If
                        ' Platnost on tKmen takes ImpDatumMin for every row before the employee's
                        ' fields are written, and it is cleared after the loop.
                        tKmen.Platnost = Me.ImpDatumMin
                        tKmen.Platnost = Me.ImpDatumMin
                        ' The third digit of the birth number decides the sex: below 5 gives Muž,
                        ' 5 or more gives Žena. For example, 8556121234 has digit 5 and becomes
                        ' Žena, while 8506121234 has digit 0 and becomes Muž. A birth number
                        ' shorter than three digits makes Substring throw.
                        Dim pohlavie As Integer = RC.Substring(2, 1)

                        If pohlavie < 5 Then
                            zamestnanec.Pohlavie = enumPohlavie.Muž
                        Else
                            zamestnanec.Pohlavie = enumPohlavie.Žena
                        End If

                        ' Each optional text column overwrites the stored value only when it is
                        ' nonempty, so blank source cells keep existing data when an employee is
                        ' imported again.
                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("C").ToString.Trim) = False Then
                            zamestnanec.RodneCisloZP = JRSKmenDataTableRow.Item("C").ToString.Trim
                        End If

                        ' Progress code -3 sends the surname and given name (columns F then E)
                        ' with the running counter.
                        RaiseEvent Informuj($"{JRSKmenDataTableRow.Item("F").ToString.Trim} {JRSKmenDataTableRow.Item("E").ToString.Trim}", String.Empty, String.Empty, -3, pocitadlo)

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("D").ToString.Trim) = False Then
                            ' Titles are resolved into lookup objects by DatoveFunkciePAM instead
                            ' of being stored as raw text.
                            zamestnanec.Titul = DatoveFunkciePAM.DajMiTitulPredMenom(Session, JRSKmenDataTableRow.Item("D").ToString.Trim)
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("E").ToString.Trim) = False Then
                            zamestnanec.Meno = JRSKmenDataTableRow.Item("E").ToString.Trim
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("F").ToString.Trim) = False Then
                            zamestnanec.Priezvisko = JRSKmenDataTableRow.Item("F").ToString.Trim
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("G").ToString.Trim) = False Then
                            zamestnanec.TitulZa = DatoveFunkciePAM.DajMiTitulZaMenom(Session, JRSKmenDataTableRow.Item("G").ToString.Trim)
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("H").ToString.Trim) = False Then
                            zamestnanec.RodnePriezvisko = JRSKmenDataTableRow.Item("H").ToString.Trim
                        End If

                        ' The birth date is parsed without a preceding check, using the sk-SK
                        ' culture. An empty or unparsable K value throws FormatException and ends
                        ' the import, with earlier rows already committed.
                        zamestnanec.DatumNarodenia = Date.Parse(JRSKmenDataTableRow.Item("K").ToString.Trim,
                                                                        System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                        ' An address is built only for an employee without a home address, so
                        ' importing again never changes an existing address. The new address
                        ' becomes the home address and, if none is set, the postal address too.
                        If zamestnanec.DomacaAdresa Is Nothing Then
                            Dim Adresa As New tAdresa(Session)

                            If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("P").ToString.Trim) = False Then
                                Adresa.Mesto = JRSKmenDataTableRow.Item("P").ToString.Trim
                            End If
                            If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("L").ToString.Trim) = False Then
                                Adresa.Ulica = JRSKmenDataTableRow.Item("L").ToString.Trim
                            End If
                            If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("O").ToString.Trim) = False Then
                                Adresa.PSC = JRSKmenDataTableRow.Item("O").ToString.Trim
                            End If
                            If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("M").ToString.Trim) = False Then
                                Adresa.Supisne = JRSKmenDataTableRow.Item("M").ToString.Trim
                            End If
                            If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("N").ToString.Trim) = False Then
                                Adresa.Orientacne = JRSKmenDataTableRow.Item("N").ToString.Trim
                            End If

                            ' The state is assigned even when column Q is empty, taking whatever
                            ' DajMiStat returns for that code.
                            Adresa.Stat = DatoveFunkciePAM.DajMiStat(Session, JRSKmenDataTableRow.Item("Q").ToString.Trim)

                            zamestnanec.Adresy.Add(Adresa)
                            zamestnanec.DomacaAdresa = Adresa
                            If zamestnanec.PostovaAdresa Is Nothing Then zamestnanec.PostovaAdresa = Adresa
                        End If

                        ' Each contact lookup matches Cislo alone across all tKomunikacneCislo
                        ' records, so an existing entry with the same number is reused. Otherwise
                        ' Vytvor creates a new one tied to this employee.
                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("R").ToString.Trim) = False Then
                            Dim kc As tKomunikacneCislo = Session.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tKomunikacneCislo.Cislo)), CType(JRSKmenDataTableRow.Item("R").ToString.Trim, String)))
                            If kc Is Nothing Then kc = tKomunikacneCislo.Vytvor(Session, JRSKmenDataTableRow.Item("R").ToString.Trim, eTypCisla.Telefón, zamestnanec)
                            zamestnanec.Telefon = kc
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("S").ToString.Trim) = False Then
                            Dim kc As tKomunikacneCislo = Session.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tKomunikacneCislo.Cislo)), CType(JRSKmenDataTableRow.Item("S").ToString.Trim, String)))
                            If kc Is Nothing Then kc = tKomunikacneCislo.Vytvor(Session, JRSKmenDataTableRow.Item("S").ToString.Trim, eTypCisla.Mobil, zamestnanec)
                            zamestnanec.Fax = kc
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("T").ToString.Trim) = False Then
                            Dim kc As tKomunikacneCislo = Session.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tKomunikacneCislo.Cislo)), CType(JRSKmenDataTableRow.Item("T").ToString.Trim, String)))
                            If kc Is Nothing Then kc = tKomunikacneCislo.Vytvor(Session, JRSKmenDataTableRow.Item("T").ToString.Trim, eTypCisla.Mail, zamestnanec)
                            zamestnanec.Mail = kc
                        End If

                        ' Column Am is created with the Mail type like column T, but it is stored
                        ' as the personal mail.
                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Am").ToString.Trim) = False Then
                            Dim kc As tKomunikacneCislo = Session.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tKomunikacneCislo.Cislo)), CType(JRSKmenDataTableRow.Item("Am").ToString.Trim, String)))
                            If kc Is Nothing Then kc = tKomunikacneCislo.Vytvor(Session, JRSKmenDataTableRow.Item("Am").ToString.Trim, eTypCisla.Mail, zamestnanec)
                            zamestnanec.MailOsobny = kc
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("U").ToString.Trim) = False Then
                            zamestnanec.COP = JRSKmenDataTableRow.Item("U").ToString.Trim
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("V").ToString.Trim) = False Then
                            ' The place of birth is matched by its exact name. A missing
                            ' municipality is created and saved at once, so a later row with the
                            ' same name finds it in this session.
                            Dim oMiestoNarodenia As ObneDor.Fw.Data.tObce = Session.FindObject(Of ObneDor.Fw.Data.tObce)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(ObneDor.Fw.Data.tObce.NazovObce)), CType(JRSKmenDataTableRow.Item("V").ToString.Trim, String)))
                            If oMiestoNarodenia Is Nothing Then
                                oMiestoNarodenia = New ObneDor.Fw.Data.tObce(Session) With {.NazovObce = JRSKmenDataTableRow.Item("V").ToString.Trim}
                                oMiestoNarodenia.Save()
                            End If
                            zamestnanec.MiestoNarodenia = oMiestoNarodenia
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("W").ToString.Trim) = False Then
                            zamestnanec.DochodkovyVekDatum = Date.Parse(JRSKmenDataTableRow.Item("W").ToString.Trim,
                                                                        System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            ' A parsed date whose year is before 1900 is cleared to Nothing rather
                            ' than stored.
                            If zamestnanec.DochodkovyVekDatum.Year < 1900 Then zamestnanec.DochodkovyVekDatum = Nothing
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("X").ToString.Trim) = False Then
                            zamestnanec.HesloElektronicky = JRSKmenDataTableRow.Item("X").ToString.Trim
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Y").ToString.Trim) = False Then
                            ' A bank account is added only while the employee has no HlavnyUcet,
                            ' so importing again does not stack up accounts.
                            If zamestnanec.HlavnyUcet Is Nothing Then
                                Dim ucet As New tBankovyUcet(Session) With {.IBAN = CStr(JRSKmenDataTableRow.Item("Y").ToString.Trim)}
                                zamestnanec.BankoveUcty.Add(ucet)
                            End If
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Z").ToString.Trim) = False Then
                            zamestnanec.VelkostObuv = JRSKmenDataTableRow.Item("Z").ToString.Trim
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Aa").ToString.Trim) = False Then
                            zamestnanec.VelkostOdev = JRSKmenDataTableRow.Item("Aa").ToString.Trim
                        End If
                        ' Nationality is matched on the Ab text and falls back to the entry "00".
                        ' If neither exists, the employee's current nationality stays unchanged.
                        Dim Narodnost As tNarodnost = Session.FindObject(Of tNarodnost)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tNarodnost.Narodnost)), CType(JRSKmenDataTableRow.Item("Ab").ToString.Trim, String)))
                        If Narodnost Is Nothing Then
                            Narodnost = Session.FindObject(Of tNarodnost)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tNarodnost.Narodnost)), "00"))
                        End If
                        If Narodnost IsNot Nothing Then zamestnanec.Narodnost = Narodnost

                        ' The state from column Ac is resolved through DajMiStat and falls back to
                        ' code 703 when nothing is found.
                        Dim MyStat As tStat = DatoveFunkciePAM.DajMiStat(Session, JRSKmenDataTableRow.Item("Ac").ToString.Trim)
                        If MyStat Is Nothing Then
                            MyStat = DatoveFunkciePAM.DajMiStat(Session, "703")
                        End If

                        Dim zdravpojkody As String = JRSKmenDataTableRow.Item("Ad").ToString.Trim
                        ' The health insurer is set from the Ad code by NastavZdravotnuPoistovnu.
                        NastavZdravotnuPoistovnu(Session, zamestnanec, zdravpojkody)

                        ' The pension insurer is found by its exact name and, when present,
                        ' assigned to every imported employee.
                        Dim PoistovnaDochodkova As tSocPoistovna = Session.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
                        If PoistovnaDochodkova IsNot Nothing Then
                            zamestnanec.SocPoistovna = PoistovnaDochodkova
                        End If

                        ' Only the first character of Ae counts. "1" gives Starobný_dôchodca, "2"
                        ' and "5" give the over 70 percent invalidity, and "4" gives the 40 to 70
                        ' percent invalidity. Every other value, including empty, gives
                        ' Dobrý_zdravotný_stav.
                        Select Case Left(JRSKmenDataTableRow.Item("Ae").ToString.Trim, 1)
                            Case "0"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                            Case "1"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Starobný_dôchodca
                            Case "2"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                            Case "3"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                            Case "4"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_40_70_percent
                            Case "5"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Invalidný_dôchodca_nad_70_percent
                            Case "6"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                            Case "7"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                            Case "8"
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                            Case Else
                                zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
                        End Select

                        Dim rSt As tRodinnyStav = Nothing
                        ' The full rodstav text is mapped to a code: 1 single, 2 married, 3
                        ' divorced, 4 widowed, 6 partner (created when missing), anything else 0.
                        ' The status is assigned only when a record is found, and it goes on
                        ' KmenParametre, while health status goes on PamKmenParametre.
                        Select Case JRSKmenDataTableRow.Item("rodstav").ToString.Trim
                            Case "slobodný", "slobodná"
                                rSt = Session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "1"))
                            Case "ženatý/vydatá"
                                rSt = Session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "2"))
                            Case "rozvedený/-á"
                                rSt = Session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "3"))
                            Case "vdovec/vdova"
                                rSt = Session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "4"))
                            Case "druh/družka"
                                rSt = Session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "6"))
                                If rSt Is Nothing Then rSt = New tRodinnyStav(Session) With {.RodinnyStavKod = "6", .RodinnyStav = "druh, družka"}
                            Case Else
                                rSt = Session.FindObject(Of tRodinnyStav)(CriteriaOperator.Parse("RodinnyStavKod=?", "0"))
                        End Select
                        If rSt IsNot Nothing Then zamestnanec.KmenParametre.RodinnyStav = rSt

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Ah").ToString.Trim) = False Then
                            ' These education lookups are assigned directly, so a nonempty code
                            ' with no match sets the property to Nothing.
                            zamestnanec.StatisKodOdbVzdelania = Session.FindObject(Of tcisKOV)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisKOV.Kod)), CType(JRSKmenDataTableRow.Item("Ah").ToString.Trim, String)))
                        End If
                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Ai").ToString.Trim) = False Then
                            zamestnanec.StatisKodSkoly = Session.FindObject(Of tcisSkoly)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tcisSkoly.Kod)), CType(JRSKmenDataTableRow.Item("Ai").ToString.Trim, String)))
                        End If
                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Aj").ToString.Trim) = False Then
                            zamestnanec.StatisNajvyssieVzdelanie = Session.FindObject(Of tNajvyssieVzdelanieTR)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tNajvyssieVzdelanieTR.NajvyssieVzdelanieKod)), CType(JRSKmenDataTableRow.Item("Aj").ToString.Trim, String)))
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Ak").ToString.Trim) = False Then
                            zamestnanec.StatisRokUkonceniaVzdelania = CStr(JRSKmenDataTableRow.Item("Ak").ToString.Trim)
                        End If

                        If String.IsNullOrEmpty(JRSKmenDataTableRow.Item("Al").ToString.Trim) = False Then
                            ' The SOLLATRA start date uses the same sk-SK parsing and 1900 cutoff
                            ' as column W.
                            zamestnanec.ZaciatokSporeniaSOLLATRA = Date.Parse(JRSKmenDataTableRow.Item("Al").ToString.Trim,
                                                         System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            If zamestnanec.ZaciatokSporeniaSOLLATRA.Year < 1900 Then zamestnanec.ZaciatokSporeniaSOLLATRA = Nothing
                        End If

                        ' Each employee is saved and committed on its own, so an exception on a
                        ' later row leaves earlier employees stored.
                        zamestnanec.Save()
                        Session.CommitChanges()
                    End If
                Next
                RaiseEvent Informuj("Import zamestnancov ukončený - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        ' After both Using blocks, JRSKmen is released and the Platnost dates on tKmen and
        ' tPamPracovnyPomer are reset to Nothing, so the import date does not stay set afterwards.
        JRSKmen = Nothing
        tKmen.Platnost = Nothing
        tKmen.Platnost = Nothing
        tPamPracovnyPomer.Platnost = Nothing
    End Sub
End Class
