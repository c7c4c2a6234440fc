' Imports software registration records from a Visual FoxPro data folder, read through the
' VFPOLEDB provider, into the application's object store, and writes organizations back to the
' FoxPro customer table. aiw reads the joined module and customer rows and turns each row into a
' TempEvidovanySW with PriradES. It then matches the row to a tOrganizacia by EswID or z_r1,
' updates that organization's partner group and makes sure a tEvidovanySW exists, all in one
' UnitOfWorkEcoSun that is committed in batches. ZapisOrganizaciuDoESW asks ZistiZ_r1_zESW whether
' the customer already exists by z_r1 and vyrcis, then inserts, updates or refuses, and reports
' the result through Oznam. Option Compare Text makes every = and <> string comparison in this
' file case-insensitive, including those inside LINQ queries, but not the StartsWith calls.
Option Compare Text

Imports System.Data.OleDb
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class ImportESW
#Region "ObneDor"
    ''' <summary>
    ''' Holds the joined FoxPro rows only while aiw runs and is set back to Nothing when the import
    ''' ends.
    ''' </summary>
    Private ObneDorDS As DataSet
    Private adapter As OleDbDataAdapter
    Private connection As OleDbConnection
    ''' <summary>
    ''' The warehouse found by Cislo "80" in aiw; the second PriradES overload reads its Oid, so aiw
    ''' must have set it before that overload runs.
    ''' </summary>
    Private sklad As tSklad

#End Region

#Region "Esw"

    ''' <summary>
    ''' FoxPro data folder used as the Data Source of every connection string in this class.
    ''' </summary>
    Private lEswCesta As String = "s:\esw_f\data"
    ''' <summary>
    ''' Full path of the customer table inside that folder; ZistiZ_r1_zESW checks that it exists,
    ''' and ZapisOrganizaciuDoESW passes it as the target of the insert or update.
    ''' </summary>
    Private lEswCestaZakaznik As String = "s:\esw_f\data\zakaznik.dbf"
    ''' <summary>
    ''' Reused for every lookup query in ZistiZ_r1_zESW, so it always holds the command that ran
    ''' last.
    ''' </summary>
    Private VFPcommand As OleDbCommand

#End Region

    Public Sub aiw(ByVal oAplikaciaData As AplikaciaDataEcosun)

        ' The unit of work below is built from this value, so it must be stored before anything
        ' else runs.
        AplikaciaData = oAplikaciaData

        Dim olebdbconstring = "Provider=VFPOLEDB.1;Data Source=" & lEswCesta
        Dim oldcursor As System.Windows.Forms.Cursor = Cursor.Current
        Cursor.Current = Windows.Forms.Cursors.WaitCursor

        Dim sqlstatement As String = String.Empty

        Dim log As Text.StringBuilder = New Text.StringBuilder

        Using oleconn As OleDbConnection = New OleDbConnection(olebdbconstring)
            oleconn.Open()

            Dim dataTable As DataTable
            Dim pocetriadkov As Integer
            ' The join on vyrcis=id_cislo is an inner join, so a module row with no matching
            ' customer never reaches the loop.
            sqlstatement = "select z_r1, stav, fullname, zn_dealera, moduls.* from moduls, zakaznik where vyrcis=id_cislo"
            adapter = New OleDbDataAdapter(sqlstatement, oleconn)

            ObneDorDS = New DataSet
            adapter.Fill(ObneDorDS, "moduls")
            dataTable = ObneDorDS.Tables("moduls")

            pocetriadkov = dataTable.Rows.Count

            Using loUnitOfWork As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
                Dim lSkupinaEvo As XPCollectionSun(Of tSkupinaPartnerov)
                lSkupinaEvo = New XPCollectionSun(Of tSkupinaPartnerov)(loUnitOfWork)
                ' Every stock card lookup made during the import is limited to this warehouse.
                sklad = loUnitOfWork.FindObject(Of tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo = ?", "80"))
                ' The splash range equals the number of fetched rows, and the counter i advances
                ' once per row to drive it.
                AplikaciaWin.SplashInit(pocetriadkov, "Import dát z ESW", "Inicializácia importu dát z ESW", String.Empty, True, False)
                Dim i As Integer = 0
                For Each prodrow As DataRow In dataTable.Rows
                    i = i + 1
                    Dim lESW As TempEvidovanySW = PriradES(prodrow)
                    AplikaciaWin.SplashUpdate("Import EswID " & lESW.EswID, String.Empty, i, False)
                    Dim lKontakt As tOrganizacia = Nothing
                    If Not String.IsNullOrEmpty(lESW.EswID) AndAlso lKontakt Is Nothing Then
                        Dim prvekontakty As XPCollectionSun(Of tOrganizacia)
                        prvekontakty = New XPCollectionSun(Of tOrganizacia)(loUnitOfWork, DevExpress.Data.Filtering.CriteriaOperator.Parse("EswID=? and z_r1=?", lESW.EswID, lESW.z_r1))
                        If lKontakt Is Nothing Then
                            ' Looks up organizations by EswID alone; if SetKontakt picks none, the
                            ' search falls back to z_r1 alone.
                            prvekontakty = New XPCollectionSun(Of tOrganizacia)(loUnitOfWork, DevExpress.Data.Filtering.CriteriaOperator.Parse("EswID=?", lESW.EswID))
                            SetKontakt(lKontakt, prvekontakty)
                            If lKontakt Is Nothing Then
                                prvekontakty = New XPCollectionSun(Of tOrganizacia)(loUnitOfWork, DevExpress.Data.Filtering.CriteriaOperator.Parse("z_r1=?", lESW.z_r1))
                                SetKontakt(lKontakt, prvekontakty)

                            End If
                        Else
                            SetKontakt(lKontakt, prvekontakty)
                        End If
                        If Not lKontakt Is Nothing Then
                            ' A contact found only through z_r1 takes on the EswID of the row, so
                            ' a later import can find it by EswID directly.
                            lKontakt.EswID = lESW.EswID
                            lKontakt.AplikacnaLogikaVypnuta = True
                        End If
                    End If
                    ' Rows with no matching contact are not imported. Only those not marked as
                    ' retired go into the log, as "EswID date name", and that log is later written
                    ' to a file and shown to the user.
                    If lKontakt Is Nothing Then
                        If Not lESW.Vyradeny Then
                            log.AppendLine(String.Format("{0} {1} {2}", lESW.EswID, lESW.DatumNadobudnutia.ToShortDateString, lESW.Nazov))

                        End If
                    Else
                        ' The group is replaced when its SkupOd differs from the technician code
                        ' of the row; because of Option Compare Text, a difference only in letter
                        ' case does not count.
                        If lKontakt.SkupinaPartnerov Is Nothing OrElse lKontakt.SkupinaPartnerov.SkupOd <> lESW.Technik Then
                            Dim lSkupinaEswNew As tSkupinaPartnerov = lSkupinaEvo.NajdiObjekt(DevExpress.Data.Filtering.CriteriaOperator.Parse("SkupOd=?", lESW.Technik))
                            If lSkupinaEswNew Is Nothing Then
                                lSkupinaEswNew = New tSkupinaPartnerov(loUnitOfWork)
                                ' The name is cut to the maximum size of the SkupOd property.
                                ' Adding the group to lSkupinaEvo lets later rows with the same
                                ' technician reuse it instead of creating a duplicate.
                                lSkupinaEswNew.SkupOd = Left(lESW.Technik, loUnitOfWork.AplikaciaData.GetMaxPropertySize(lSkupinaEswNew.GetType, "SkupOd", False))
                                lSkupinaEvo.Add(lSkupinaEswNew)

                            End If
                            lKontakt.SkupinaPartnerov = lSkupinaEswNew
                            lKontakt.AplikacnaLogikaVypnuta = True
                        End If
                        If Not String.IsNullOrEmpty(lESW.IdProgram) Then
                            ' An existing record keeps its current organization; only a newly
                            ' created record is linked to the matched contact.
                            Dim lESWObject As tEvidovanySW = loUnitOfWork.FindObject(GetType(tEvidovanySW), DevExpress.Data.Filtering.CriteriaOperator.Parse("IdProgram=?", lESW.IdProgram))
                            If lESWObject Is Nothing Then
                                lESWObject = New tEvidovanySW(loUnitOfWork)
                                lESWObject.Organizacia = lKontakt
                            End If
                            lESWObject.Stav = eEvidovanySWStav.Aktivny
                            lESWObject.AplikacnaLogikaVypnuta = True
                            lESWObject.WriteLog = False
                            Dim lAktSablona As Boolean = False

                            ' Commits when the row counter is a multiple of 100, but only for a
                            ' row that reaches this branch, so a batch can run past 100 rows; the
                            ' final commit after the loop saves whatever is left.
                            If i Mod 100 = 0 Then

                                loUnitOfWork.CommitChanges()
                            End If
                            lESWObject = Nothing
                        End If
                    End If

                Next
                loUnitOfWork.CommitChanges()
                Subory.StrToFile(log.ToString, "ImportESWlog.txt", False, "")
            End Using
        End Using
        ' Restores the cursor that was saved at the start and releases the import state before the
        ' log is shown.
        Cursor.Current = oldcursor
        ObneDorDS = Nothing
        Me.adapter = Nothing
        Me.connection = Nothing
        AplikaciaWin.SplashClose(False)
        Info.ZobrazitText("Import z ESW", log.ToString, True, True)

    End Sub

    ''' <summary>
    ''' With exactly one match, that match is chosen. With several, the loop does not stop early, so
    ''' the last one whose Nazov does not start with "-" wins; for names "-Old", "Firm A", "Firm B"
    ''' it picks "Firm B". If every name starts with "-", the first one is taken. With no match,
    ''' kontakt is left as it came in.
    ''' </summary>
    Private Shared Sub SetKontakt(ByRef kontakt As tOrganizacia, kontakty As XPCollectionSun(Of tOrganizacia))
        If kontakty.Count = 1 Then
            kontakt = kontakty(0)
        ElseIf kontakty.Count > 1 Then
            For Each ko As tOrganizacia In kontakty
                If Not ko.Nazov.StartsWith("-") Then
                    kontakt = ko
                End If
            Next
            If kontakt Is Nothing Then
                kontakt = kontakty(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies one joined row into a TempEvidovanySW, trimming the text columns. CDec, CInt and
    ''' CBool throw if a numeric or flag column holds DBNull.
    ''' </summary>
    Private Function PriradES(ByVal prodrow As DataRow) As TempEvidovanySW
        Dim pol As New TempEvidovanySW()

        pol.EswID = prodrow.Item("ID_CISLO").ToString.Trim()
        pol.IdProgram = prodrow.Item("ID_PROGRAM").ToString.Trim()

        pol.Cena = CDec(prodrow.Item("CENA_P"))
        pol.CenaUP = CDec(prodrow.Item("CENA_22"))
        ' Purchase dates before 1 Jan 1753 are stored as Date.MinValue.
        pol.DatumNadobudnutia = IIf(CDate(prodrow.Item("DATKUP")) < #1/1/1753#, Date.MinValue, prodrow.Item("DATKUP"))
        Dim datvyrad As DateTime
        ' The date 1 Jan 1900 means "not retired". Nothing for a DateTime is Date.MinValue, which
        ' the next line keeps, so 1/1/1900 becomes MinValue while a real date such as 5/3/2010
        ' passes through unchanged.
        datvyrad = IIf(CDate(prodrow.Item("DAT_VYRAD")) = #01/01/1900#, Nothing, prodrow.Item("DAT_VYRAD"))
        pol.DatumVyradenia = IIf(datvyrad < #1/1/1753#, Date.MinValue, datvyrad)
        pol.DKP = prodrow.Item("DKP_S").ToString.Trim()
        pol.DovodVyradenia = prodrow.Item("DOVOD")
        pol.Druh = prodrow.Item("DRUH").ToString
        pol.Nazov = prodrow.Item("NAZOV").ToString.Trim
        pol.PocetLAN = CInt(prodrow.Item("POCET_LAN_"))
        pol.PocetZam = prodrow.Item("POCET_ZAM")
        pol.Podpora = CBool(prodrow.Item("X_PODPOR"))
        pol.PopisVyradenia = prodrow.Item("PRECO_VYR").ToString.Trim
        pol.SerioveCislo = prodrow.Item("SERIAL_S").ToString.Trim
        pol.Skratka = prodrow.Item("SKR").ToString.Trim
        pol.Skupina = prodrow.Item("SKUP").ToString.Trim
        pol.Technik = prodrow.Item("zn_dealera").ToString.Trim
        ' Any letter case of the text "ÁNO" counts as true, because of Option Compare Text.
        pol.Uctovna = If(prodrow.Item("UCTOV_MULT").ToString.Trim = "ÁNO", True, False)
        pol.UP = CBool(prodrow.Item("X_UP"))
        ' A record counts as retired if its X_VYRADENY flag is set or its STAV is 2.
        pol.Vyradeny = prodrow.Item("X_VYRADENY") Or CInt(prodrow.Item("STAV")) = 2
        pol.Stav = prodrow.Item("STAV")
        pol.z_r1 = prodrow.Item("z_r1").ToString.Trim

        pol.PercentoUP = CDec(prodrow.Item("PERC_UP"))
        pol.PouzitPercentoUP = CBool(prodrow.Item("USE_PERC"))
        pol.PouzitCenu = CBool(prodrow.Item("USE_CENA"))
        pol.SkratkaUP = prodrow.Item("SKRA_UP").ToString.Trim
        pol.Obdobie = CInt(prodrow.Item("MES"))

        Return pol
    End Function

    ''' <summary>
    ''' Copies a TempEvidovanySW onto a tEvidovanySW and derives the software group, the upgrade
    ''' stock card and the quarter that the FoxPro row leaves empty.
    ''' </summary>
    Private Sub PriradES(ByVal pol As TempEvidovanySW, ByVal esw As tEvidovanySW)
        Dim lSkupiny As List(Of tEswSkupina) = New List(Of tEswSkupina)
        Dim lSklady As List(Of tKartaSkladova) = New List(Of tKartaSkladova)
        esw.IdProgram = pol.IdProgram
        esw.Cena = pol.Cena
        esw.CenaUP = pol.CenaUP
        esw.DatumNadobudnutia = pol.DatumNadobudnutia
        esw.DatumVyradenia = pol.DatumVyradenia
        esw.DKP = pol.DKP
        esw.DovodVyradenia = pol.DovodVyradenia
        esw.Druh = pol.Druh
        esw.Nazov = pol.Nazov
        esw.PocetLAN = pol.PocetLAN
        esw.PocetZam = pol.PocetZam
        esw.Podpora = pol.Podpora
        esw.PopisVyradenia = pol.PopisVyradenia
        esw.SerioveCislo = pol.SerioveCislo
        esw.Skratka = pol.Skratka
        esw.NegenerovatUP = False
        ' When SKUP is empty, the group is guessed from the Skratka prefix, checked in this order
        ' with case-sensitive StartsWith; for example "PU2000" gives "WPU", and a prefix not
        ' listed leaves the group empty.
        If String.IsNullOrEmpty(pol.Skupina) Then
            If esw.Skratka.StartsWith("FENREVEL") Or esw.Skratka.StartsWith("WO") Then
                pol.Skupina = "WOAS"
            ElseIf esw.Skratka.StartsWith("CRM") Then
                pol.Skupina = "CRM"
            ElseIf esw.Skratka.StartsWith("EM") Then
                pol.Skupina = "EM"
            ElseIf esw.Skratka.StartsWith("FA") Then
                pol.Skupina = "FA"
            ElseIf esw.Skratka.StartsWith("ISM") Then
                pol.Skupina = "ISM"
            ElseIf esw.Skratka.StartsWith("JU") Or esw.Skratka.StartsWith("WJU") Then
                pol.Skupina = "WJU"
            ElseIf esw.Skratka.StartsWith("PAM") Or esw.Skratka.StartsWith("WPA") Then
                pol.Skupina = "WPAM"
            ElseIf esw.Skratka.StartsWith("PU") Or esw.Skratka.StartsWith("WPU") Then
                pol.Skupina = "WPU"
            ElseIf esw.Skratka.StartsWith("SH") Or esw.Skratka.StartsWith("WSH") Then
                pol.Skupina = "WSHO"
            End If
        End If

        ' For these groups NegenerovatUP is set to True; for every other group it stays False from
        ' the assignment above.
        If pol.Skupina = "WSHO" Or pol.Skupina = "SHOP" Or pol.Skupina = "EM" Or pol.Skupina = "ESC" Then
            esw.NegenerovatUP = True
        End If

        Dim lnewSkupESW = False
        If Not String.IsNullOrEmpty(pol.Skupina) Then
            ' Looks first in the local list, then in the store, and only then creates the group.
            ' lnewSkupESW records a creation so the commit at the end of this method can save it.
            Dim lSkupinaEsw As tEswSkupina = (From s As tEswSkupina In lSkupiny Where s.Nazov = pol.Skupina Select s).FirstOrDefault()
            Dim lSkupinaNew = lSkupinaEsw
            If lSkupinaEsw Is Nothing Then
                lSkupinaEsw = esw.Uow.FindObject(Of tEswSkupina)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov=?", pol.Skupina))

            End If
            If lSkupinaEsw Is Nothing Then
                lSkupinaEsw = New tEswSkupina(esw.Uow)
                lSkupinaEsw.Nazov = pol.Skupina
                lSkupinaEsw.Save()
                lnewSkupESW = True

            End If
            esw.SkupinaSW = lSkupinaEsw
            If lSkupinaNew Is Nothing Then
                lSkupiny.Add(lSkupinaEsw)

            End If
        End If
        esw.Technik = pol.Technik
        esw.Uctovna = pol.Uctovna
        esw.UP = pol.UP
        esw.Vyradeny = pol.Vyradeny
        esw.PercentoUP = pol.PercentoUP
        esw.PouzitPercentoUP = pol.PouzitPercentoUP
        esw.PouzitCenu = pol.PouzitCenu
        ' The stored SkratkaUP is the value from the row. The defaults derived below only steer
        ' the stock card lookup; for example, group "WPU" with an empty SkratkaUP looks up card
        ' "PUW-UP".
        esw.SkratkaUP = pol.SkratkaUP
        If String.IsNullOrEmpty(pol.SkratkaUP) Then
            If pol.Skupina = "WOAS" Then
                pol.SkratkaUP = "OAW-UP"
            ElseIf pol.Skupina = "ISM" Then
                pol.SkratkaUP = "ISM-UP"
            ElseIf pol.Skupina = "WJU" Then
                pol.SkratkaUP = "WJU-UP"
            ElseIf pol.Skupina = "WPAM" Then
                pol.SkratkaUP = "PAW-UP"
            ElseIf pol.Skupina = "WPU" Then
                pol.SkratkaUP = "PUW-UP"
            ElseIf pol.Skupina = "CRM" Then
                pol.SkratkaUP = "CRM-UP"
            ElseIf pol.Skupina = "VTZ" Then
                pol.SkratkaUP = "VTZ-UP"
            End If
        End If
        If Not String.IsNullOrEmpty(pol.SkratkaUP) Then
            ' A card matches only by its catalog number inside the warehouse in sklad. If no card
            ' matches, KartaUpOid keeps its previous value.
            Dim lSkladUP As tKartaSkladova = (From k As tKartaSkladova In lSklady Where k.Katalog.Cislo = pol.SkratkaUP.Trim() And k.Sklad.Oid = Me.sklad.Oid Select k).FirstOrDefault()
            Dim lSkladUPNew = lSkladUP
            If lSkladUP Is Nothing Then
                lSkladUP = esw.Uow.FindObject(Of tKartaSkladova)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Katalog.Cislo=? and Sklad.Oid=?", pol.SkratkaUP, Me.sklad.Oid))
            End If
            If Not lSkladUP Is Nothing Then
                esw.KartaUpOid = lSkladUP.Oid
                If lSkladUPNew Is Nothing Then
                    lSklady.Add(lSkladUP)

                End If
            End If
        End If

        esw.Obdobie = pol.Obdobie
        ' An Obdobie of 0 means no month was given, so the purchase month is used instead.
        If esw.Obdobie = 0 Then
            esw.Obdobie = esw.DatumNadobudnutia.Month
        End If
        ' Months 10 to 12 share Q1 with months 1 to 3. For example, Obdobie 0 with a November
        ' purchase gives 11 and so Q1. A value outside 1 to 12 leaves Kvartal unchanged.
        Select Case esw.Obdobie
            Case 1, 2, 3, 10, 11, 12
                esw.Kvartal = eEswKvartal.Q1
            Case 4, 5, 6
                esw.Kvartal = eEswKvartal.Q2
            Case 7, 8, 9
                esw.Kvartal = eEswKvartal.Q3
        End Select
        ' Commits only when a new tEswSkupina was created in this call; all other field changes
        ' wait for the caller's commit.
        If lnewSkupESW Then
            esw.Uow.CommitChanges()
        End If


    End Sub

#Region "Export do ESW"

    Private Sub ImportProduktESW(ByVal lEswCestaObneDor As String)
    End Sub

    Private Sub ImportSkupESW(ByVal lEswCestaObneDor As String)
    End Sub

    Private Sub ImportZakaznikESW(ByVal lEswCestaObneDor As String)
    End Sub

    ''' <summary>
    ''' lFirmarow is late-bound, and Item is called on it by column name. Phone and email are added
    ''' only when no existing communication entry has the same text, and they become the primary
    ''' Telefon or Mail only when none is set.
    ''' </summary>
    Private Sub AktualizujKontaktzESW(limpuow As UnitOfWorkEcoSun, neworg As tOrganizacia, lFirmarow As Object)
        If lFirmarow Is Nothing Then
            Return
        End If
        Dim uprav As Boolean = False

        'nastaveny EswID
        If neworg.EswID <> lFirmarow.Item("vyrcis").ToString.Trim Then
            neworg.EswID = lFirmarow.Item("vyrcis").ToString.Trim
            uprav = True

        End If

        Dim telefon As String = lFirmarow.Item("telfon_bis").ToString.Trim
        Dim mail As String = lFirmarow.Item("email").ToString.Trim

        Dim nasiel As Boolean = False
        Dim rovnakemail As Boolean = False
        For Each kz As tKomunikacneCislo In neworg.KomunikacnyZoznam
            If kz.Cislo = telefon Then
                nasiel = True
            End If
            If kz.Cislo = mail Then
                rovnakemail = True
            End If
        Next


        If Not nasiel Then
            If Not String.IsNullOrEmpty(telefon) Then
                Dim tel As tKomunikacneCislo = New tKomunikacneCislo(limpuow)
                tel.Cislo = telefon
                neworg.KomunikacnyZoznam.Add(tel)
                If neworg.Telefon Is Nothing Then
                    neworg.Telefon = tel
                End If
                uprav = True
                tel = Nothing

            End If
        End If
        If Not rovnakemail Then
            If Not String.IsNullOrEmpty(mail) Then
                Dim tel As tKomunikacneCislo = New tKomunikacneCislo(limpuow)
                ' The email is cut to 50 characters before it is stored.
                tel.Cislo = Left(mail, 50)
                neworg.KomunikacnyZoznam.Add(tel)
                If neworg.Mail Is Nothing Then
                    neworg.Mail = tel
                End If
                uprav = True
                tel = Nothing
            End If
        End If
        ' A different group name or state, or a missing one, only marks the organization for
        ' saving; neither value is copied onto it here.
        Dim SkupPartesw = lFirmarow.Item("zn_dealera").ToString.Trim
        If neworg.Kategoria2 IsNot Nothing Then
            If neworg.Kategoria2.Nazov <> SkupPartesw Then
                uprav = True

            End If
        Else
            uprav = True
        End If
        Dim stav = lFirmarow.Item("stav").ToString.Trim

        If Not neworg.Stav Is Nothing Then
            If neworg.Stav.Stav <> stav Then
                uprav = True

            End If
        Else

            uprav = True

        End If
        ' Saves and commits the given unit of work only when something differed, so an
        ' organization that already matches causes no write.
        If uprav Then
            neworg.Save()

            limpuow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Builds a map from column name to value for the FoxPro customer table. Columns whose related
    ''' object is missing are left out of the map, so an update does not touch them.
    ''' </summary>
    Public Sub ZapisOrganizaciuDoESW(org As tOrganizacia)
        Dim olebdbconstring = "Provider=VFPOLEDB.1;Data Source=" & lEswCesta
        Using oleconn As OleDbConnection = New OleDbConnection(olebdbconstring)

            Dim onecommand As New OleDbCommand
            Dim sqlinsert As String = Nothing
            Dim propertyParamValue As Dictionary(Of String, Object) = New Dictionary(Of String, Object)

            onecommand.Connection = oleconn
            propertyParamValue.Add("z_r1", org.z_r1)

            propertyParamValue.Add("ENTRYID", org.Oid)
            If org.SkupinaPartnerov IsNot Nothing Then
                propertyParamValue.Add("ZN_DEALERA", org.SkupinaPartnerov.SkupOd)
            End If
            If org.Telefon IsNot Nothing Then
                propertyParamValue.Add("TELFON_BIS", org.Telefon.Cislo)
            End If
            If org.Mail IsNot Nothing Then
                propertyParamValue.Add("EMAIL", org.Mail.Cislo)
            End If
            propertyParamValue.Add("FULLNAME", org.Nazov)
            If org.PostovaAdresa IsNot Nothing Then
                propertyParamValue.Add("ULICA", org.PostovaAdresa.Ulica)
                propertyParamValue.Add("PSC", org.PostovaAdresa.PSC)
                propertyParamValue.Add("MESTO", org.PostovaAdresa.Mesto)
            End If
            propertyParamValue.Add("ICO", org.ICO)
            ' Under VB string comparison Nothing equals String.Empty, so a missing EswID also
            ' falls back to z_r1, and that value is copied onto the organization without saving
            ' it.
            If org.EswID <> String.Empty Then
                propertyParamValue.Add("VYRCIS", org.EswID)

            Else
                propertyParamValue.Add("VYRCIS", org.z_r1)
                org.EswID = org.z_r1
            End If
            propertyParamValue.Add("HS", String.Empty)
            Dim lfoundZ_r1 = String.Empty

            ' The check reports failure only when the customer table file is missing, and then
            ' nothing is written. The outcome is read from lfoundZ_r1.
            If ZistiZ_r1_zESW(org, lfoundZ_r1) Then
                Dim ex As ExportOASIS = New ExportOASIS(CType(org.Uow.AplikaciaData, AplikaciaDataEcosun))

                ' Nothing means neither z_r1 nor vyrcis was found, so a new row is inserted. The
                ' sentinel string means only one of them matched, so nothing is written. Any other
                ' value means both matched, so the row is updated.
                If lfoundZ_r1 Is Nothing Then
                    ex.OledbInsertUpdate(lEswCestaZakaznik, propertyParamValue, ExportDoDBF.FoxproAction.Insert, "")
                    RaiseEvent Oznam("Organizácia bola pridaná do ESW", True)
                ElseIf lfoundZ_r1 = "Ivana456" Then
                    RaiseEvent Oznam("Organizácia nie je pridaná do ESW - zhoduje sa iba z_r1 alebo iba vyrcis", False)
                Else
                    ex.OledbInsertUpdate(lEswCestaZakaznik, propertyParamValue, ExportDoDBF.FoxproAction.Update, "")
                    RaiseEvent Oznam("Organizácia bola zmenená v ESW", True)
                End If

            End If

        End Using
    End Sub

    ''' <summary>
    ''' Returns False only when the customer table file is missing; otherwise it returns True and
    ''' leaves the result in lfoundZ_r1.
    ''' </summary>
    Public Function ZistiZ_r1_zESW(lOrganizacia As tOrganizacia, ByRef lfoundZ_r1 As String) As Boolean
        Dim success As Boolean = True
        If Not My.Computer.FileSystem.FileExists(Me.lEswCestaZakaznik) Then
            Return False
        End If
        ' DELETED=false makes the provider include rows that are marked as deleted, so a deleted
        ' customer still counts as existing.
        Dim foxconstring As String = "Provider=VFPOLEDB.1;Data Source=" & lEswCesta & ";DELETED=false"
        Using cn As New OleDbConnection(foxconstring)
            cn.Open()
            Dim sqlcommand As String = String.Empty

            Try
                sqlcommand = "SELECT z_r1 FROM zakaznik where z_r1=?"
                VFPcommand = New OleDbCommand(sqlcommand, cn)
                VFPcommand.Parameters.AddWithValue("z_r1", If(lOrganizacia.z_r1, String.Empty))
                ' ExecuteScalar returns Nothing when no row matches, and that Nothing is the "not
                ' found" value tested below.
                lfoundZ_r1 = VFPcommand.ExecuteScalar()
            Catch ex As Exception
                ' Runs the same query once more after a failure; if this retry also throws, the
                ' exception leaves the method.
                sqlcommand = "SELECT z_r1 FROM zakaznik where z_r1=?"
                VFPcommand = New OleDbCommand(sqlcommand, cn)
                VFPcommand.Parameters.AddWithValue("z_r1", If(lOrganizacia.z_r1, String.Empty))
                lfoundZ_r1 = VFPcommand.ExecuteScalar()
                success = False
            End Try
            ' With z_r1 absent, a vyrcis match alone yields the sentinel, and no match at all
            ' keeps Nothing.
            If lfoundZ_r1 Is Nothing Then
                sqlcommand = "SELECT z_r1 FROM zakaznik where vyrcis=?"
                VFPcommand = New OleDbCommand(sqlcommand, cn)
                VFPcommand.Parameters.AddWithValue("vyrcis", If(lOrganizacia.EswID, String.Empty))
                lfoundZ_r1 = VFPcommand.ExecuteScalar()
                If lfoundZ_r1 Is Nothing Then
                Else
                    lfoundZ_r1 = ("Ivana456")
                    success = False
                End If
            Else
                ' With z_r1 present, the vyrcis lookup decides the result: a match stores the z_r1
                ' found by vyrcis, and no match stores the sentinel.
                sqlcommand = "SELECT z_r1 FROM zakaznik where vyrcis=?"
                VFPcommand = New OleDbCommand(sqlcommand, cn)
                VFPcommand.Parameters.AddWithValue("vyrcis", If(lOrganizacia.EswID, String.Empty))
                lfoundZ_r1 = VFPcommand.ExecuteScalar()
                If lfoundZ_r1 Is Nothing Then
                    lfoundZ_r1 = ("Ivana456")

                    success = False
                End If
            End If
            cn.Close()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Set at the start of aiw and used to create its unit of work.
    ''' </summary>
    Private AplikaciaData As AplikaciaDataEcosun
    ''' <summary>
    ''' Raised by ZapisOrganizaciuDoESW with a message and whether the write took place.
    ''' </summary>
    Public Event Oznam(Text As String, ok As Boolean)

#End Region

End Class
