' Pulls yearly sales totals and overdue receivables per partner out of VFPOLEDB folders and writes
' them onto tOrganizacia objects. NacitajObratPohladavkyOasis drives the whole run inside one
' UnitOfWorkEcoSun. For each figure it first zeroes the old values and then loads fresh ones, so a
' partner missing from the source ends at zero. The loaders run SQL through RocnyObratFirmy or
' PohladavkyFirmy, match each result row to a partner by z_r1, and save it. Changes are committed
' once at the end, and progress goes out through the PriebehImportu event.
Imports System.Data.OleDb
Imports ObneDor.Fw.Data

Public Class ImportEkonDataOASIS
    Private EcoSunDataCesta As String
    Private oAplikaciaData As AplikaciaDataEcosun
    Private akoBezim As eAkoStart
    Private OasisAdresar As String
    Private pocetOpre As Integer = 4
    Private porCOper As Integer = 0
    Public Event PriebehImportu(ByVal Text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal InfoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
    ''' <summary>
    ''' Picks which ObratRocny, ObratMinRocny or ObratPredMinRocny member a load writes to;
    ''' Dynamicky means the member is named at run time. Its lowercased name also appears in the
    ''' progress text.
    ''' </summary>
    Private Enum eRok
        Aktuálny = 0
        Minulý = -1
        Predminulý = -2
        Dynamicky = 1
    End Enum

    Public Enum eAkoStart
        zVnutra = 0
        zVonka = 1
    End Enum
    ''' <summary>
    ''' The current year's data is read from &lt;VfpEcoSunAdresar&gt;\oasisw\subor, while earlier
    ''' years sit in \oasisw\Rok&lt;year&gt;\subor under the same root.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaDataEcosun, lako As eAkoStart)
        oAplikaciaData = lAplikaciaData
        akoBezim = lako
        EcoSunDataCesta = oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar
        OasisAdresar = String.Format("{0}\oasisw\subor", EcoSunDataCesta)
    End Sub
    ''' <summary>
    ''' Every progress message passes through here to the PriebehImportu event, with its arguments
    ''' unchanged.
    ''' </summary>
    Private Sub PriebehImportuFenrevel(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
        RaiseEvent PriebehImportu(info1, info2, info3, infoValue, Cancel, Progress2)
    End Sub
    ''' <summary>
    ''' If the base folder is missing, this only reports it and returns. A missing ve.dbf for the
    ''' current year throws. For the earlier years a missing ve.dbf just skips that year.
    ''' </summary>
    Public Sub NacitajObratPohladavkyOasis()
        Dim oasis As New System.IO.DirectoryInfo(OasisAdresar)
        If oasis.Exists = False Then
            PriebehImportuFenrevel(My.Resources.Nenašiel_som_OASIS_v & OasisAdresar, String.Empty, "0", -6, False, False)
            Return
        End If
        PriebehImportuFenrevel(My.Resources.Zapisujem_zmeny_do_databázy, String.Empty, "6", -1, False, False)
        Dim aktRokDynamicky As String = OasisAdresar
        ' Both years come from the clock, so when Now.Year is Y the folders read are Rok(Y-1) and
        ' Rok(Y-2).
        Dim minRok = Now.Year - 1
        Dim predminRok = Now.Year - 2
        Dim PriecinokMinRok As String = String.Format("{0}\oasisw\Rok{1}\subor", EcoSunDataCesta, minRok)
        Dim PriecinokPredMinRok As String = String.Format("{0}\oasisw\Rok{1}\subor", EcoSunDataCesta, predminRok)

        Dim lVFPConstr As String
        Dim lVFPConstrMinRok As String
        Dim lVFPConstrPredMinRok As String
        Dim lVFPConstrDynamicky As String
        If Not My.Computer.FileSystem.FileExists(String.Format("{0}\ve.dbf", aktRokDynamicky)) Then Throw New System.Exception(My.Resources.Neexistuje_dátové_prostredie & aktRokDynamicky)
        lVFPConstr = "Provider=VFPOLEDB.1;Data Source=" & aktRokDynamicky
        lVFPConstrMinRok = "Provider=VFPOLEDB.1;Data Source=" & PriecinokMinRok
        lVFPConstrPredMinRok = "Provider=VFPOLEDB.1;Data Source=" & PriecinokPredMinRok
        ' Every reset and load below shares this unit of work, and nothing is persisted until
        ' CommitChanges near the end.
        Using nuow As New UnitOfWorkEcoSun(oAplikaciaData)
            ' Zeroing must come before loading, or a partner with no rows in this year's data
            ' would keep last run's figure.
            VynulujRocnyObrat(nuow)
            NacitajRocnyObrat(lVFPConstr, nuow, eRok.Aktuálny)
            If My.Computer.FileSystem.FileExists(String.Format("{0}\ve.dbf", PriecinokMinRok)) Then NacitajRocnyObrat(lVFPConstrMinRok, nuow, eRok.Minulý)
            If My.Computer.FileSystem.FileExists(String.Format("{0}\ve.dbf", PriecinokPredMinRok)) Then NacitajRocnyObrat(lVFPConstrPredMinRok, nuow, eRok.Predminulý)
            If oAplikaciaData.SpolocneAppData.Welbenex Then
                ' Covers the years from 2008 through Now.Year-3, so together with the three fixed
                ' members every year from 2008 up to now is filled. Each year writes to a member
                ' named Obrat<year>, which tOrganizacia must have.
                For r = 2008 To Now.Year - 3
                    Dim xPropertyMember As String = String.Format("Obrat{0}", r.ToString)
                    Dim PriecinokDynamicky As String = String.Format("{0}\oasisw\Rok{1}\subor", EcoSunDataCesta, r.ToString)
                    lVFPConstrDynamicky = "Provider=VFPOLEDB.1;Data Source=" & PriecinokDynamicky
                    If My.Computer.FileSystem.FileExists(String.Format("{0}\ve.dbf", PriecinokDynamicky)) Then
                        NacitajRocnyObrat(lVFPConstrDynamicky, nuow, eRok.Dynamicky, xPropertyMember, r)
                    End If

                Next
            End If

            If oAplikaciaData.SpolocneAppData.ObneDorDat Then

            End If
            ' The same zero-then-load order applies to receivables, but only the current-year
            ' folder is read for them.
            VynulujPohladavky(nuow)
            NacitajPohladavky(lVFPConstr, nuow, False)

            If oAplikaciaData.SpolocneAppData.ObneDorDat Then

            End If
            PriebehImportuFenrevel(My.Resources.Zapisujem_zmeny_do_databázy, String.Empty, "1", -11, False, False)
            ' VfpEcoSunAktualizovatDodod is switched off just for the commit and set back to its
            ' earlier value after it.
            Dim hDoda = oAplikaciaData.Nastavenia.Global.VfpEcoSunAktualizovatDodod
            oAplikaciaData.Nastavenia.Global.VfpEcoSunAktualizovatDodod = False
            nuow.CommitChanges()
            oAplikaciaData.Nastavenia.Global.VfpEcoSunAktualizovatDodod = hDoda
            PriebehImportuFenrevel(".", String.Empty, String.Empty, -2, False, False)
        End Using
    End Sub
    Private Sub VynulujRocnyObrat(nuow As UnitOfWorkEcoSun)
        PriebehImportuFenrevel(My.Resources.Nulujem_ročný_obrat, String.Empty, "2", -11, False, False)
        ' Only partners whose value is not already zero are fetched, so the reset touches only
        ' objects that actually change. WriteLog is switched off before each Save.
        Dim tcollection As System.Collections.ICollection = nuow.GetObjects(nuow.GetClassInfo(GetType(ObneDor.EcoSun.Data.tOrganizacia)), DevExpress.Data.Filtering.CriteriaOperator.Parse("[ObratRocny] <> ?", 0), Nothing, Integer.MaxValue, False, True)
        For Each Spoluprac As ObneDor.EcoSun.Data.tOrganizacia In tcollection
            Spoluprac.WriteLog = False
            Spoluprac.ObratRocny = 0D
            Spoluprac.Save()
        Next
        tcollection = Nothing
        PriebehImportuFenrevel(My.Resources.Nulujem_minuloročný_obrat, String.Empty, "2", -11, False, False)
        Using xpcMinObrat As XPCollectionSun = New XPCollectionSun(nuow, GetType(ObneDor.EcoSun.Data.tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("[ObratMinRocny] <> ?", 0))
            For Each Spoluprac As ObneDor.EcoSun.Data.tOrganizacia In xpcMinObrat
                Spoluprac.WriteLog = False
                Spoluprac.ObratMinRocny = 0D
                Spoluprac.Save()
            Next
        End Using
        PriebehImportuFenrevel(My.Resources.Nulujem_predminuloročný_obrat, String.Empty, "3", -11, False, False)
        Using xpcPredMinObrat As XPCollectionSun = New XPCollectionSun(nuow, GetType(ObneDor.EcoSun.Data.tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("[ObratPredMinRocny] <> ?", 0))
            For Each Spoluprac As ObneDor.EcoSun.Data.tOrganizacia In xpcPredMinObrat
                Spoluprac.WriteLog = False
                Spoluprac.ObratPredMinRocny = 0D
                Spoluprac.Save()
            Next
        End Using
        If oAplikaciaData.SpolocneAppData.Welbenex Then
            ' This uses the same year range and member names as the load loop in
            ' NacitajObratPohladavkyOasis, so every dynamic member that gets loaded was zeroed
            ' first.
            For r = 2008 To Now.Year - 3
                Dim xPropertyMember As String = String.Format("Obrat{0}", r.ToString)
                PriebehImportuFenrevel(String.Format(My.Resources.Nulujem_0, xPropertyMember), String.Empty, "5", -11, False, False)
                Using xpcDataTr As XPCollectionSun = New XPCollectionSun(nuow, GetType(ObneDor.EcoSun.Data.tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("[{0}] <> ?", xPropertyMember), 0))
                    For Each Spoluprac As ObneDor.EcoSun.Data.tOrganizacia In xpcDataTr
                        Spoluprac.WriteLog = False
                        ' The member is set by name from the string Obrat<year>, not through a
                        ' typed property.
                        Spoluprac.SetMemberValue(xPropertyMember, 0)
                        Spoluprac.Save()
                    Next
                End Using

            Next
        End If
    End Sub
    Private Sub VynulujPohladavky(nuow As UnitOfWorkSun)
        PriebehImportuFenrevel(My.Resources.Nulujem_pohľadávky, String.Empty, "6", -11, False, False)
        Using xpcPohl As XPCollectionSun = New XPCollectionSun(nuow, GetType(tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("[PohladavkyPoSplatnosti] <> ?", 0))
            For Each Firma As tOrganizacia In xpcPohl
                Firma.WriteLog = False
                Firma.PohladavkyPoSplatnosti = 0D
                Firma.Save()
            Next
        End Using

    End Sub
    ''' <summary>
    ''' Runs the yearly sum query, then for each result row finds the partner with a matching z_r1
    ''' and writes suma_bez into the member chosen by lrok. RokMember and rok matter only for
    ''' Dynamicky, and rok = 0 leaves the year out of the progress text.
    ''' </summary>
    Private Sub NacitajRocnyObrat(vfpconstring As Object, nuow As UnitOfWorkSun, lrok As eRok, Optional RokMember As String = "", Optional rok As Integer = 0)
        Dim dt As DataTable = RocnyObratFirmy(vfpconstring)
        Dim CPoc As Integer = 0
        Dim CPOpre As Integer = 100
        Dim CCelk As Integer = dt.Rows.Count
        Dim Info3 As String = String.Format(My.Resources.Obrat_za_0_rok_1, lrok.ToString.ToLower, IIf(rok = 0, String.Empty, rok.ToString))
        PriebehImportuFenrevel(String.Empty, Info3, CCelk.ToString, -10, False, True)
        For Each r As DataRow In dt.Rows
            CPoc += 1
            CPOpre -= 1
            ' The countdown sends one progress update per 100 rows. For 250 rows, updates go out
            ' at rows 100 and 200, and the closing "." message follows after the loop.
            If CPOpre <= 0 Then
                CPOpre = 100
                PriebehImportuFenrevel(Info3, String.Empty, String.Empty, CPoc, False, True)
            End If
            Dim R1 As String = r("z_r1").ToString.Trim
            Dim Suma_bez As Decimal = r("suma_bez")
            ' Each row runs its own lookup. When several partners share a z_r1, only the first one
            ' gets the value, and a row with no match is skipped.
            Using xpc As XPCollectionSun = New XPCollectionSun(nuow, GetType(tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("[z_r1] = ?", R1))
                If xpc.Count > 0 Then
                    Dim tfrm As tOrganizacia = xpc(0)
                    ' Only for the 2008 year, the sum is divided by 30.126 before it is stored.
                    If rok = 2008 Then
                        Suma_bez = Suma_bez / 30.126
                    End If
                    Select Case lrok
                        Case eRok.Aktuálny
                            tfrm.ObratRocny = Suma_bez
                        Case eRok.Minulý
                            tfrm.ObratMinRocny = Suma_bez
                        Case eRok.Predminulý
                            tfrm.ObratPredMinRocny = Suma_bez
                        Case eRok.Dynamicky
                            tfrm.SetMemberValue(RokMember, Suma_bez)
                    End Select

                    Try
                        tfrm.WriteLog = False
                        tfrm.Save()
                    Catch ex As Exception
                    End Try
                End If
            End Using
        Next
        PriebehImportuFenrevel(".", String.Empty, String.Empty, -8, False, True)
        dt = Nothing
        CPoc = 0
        CCelk = 0
    End Sub
    Private Sub NacitajPohladavky(vfpconstring As Object, nuow As UnitOfWorkSun, lPridat As Boolean)
        Dim dt As DataTable = PohladavkyFirmy(vfpconstring)
        Dim CPoc As Integer = 0
        Dim CPOpre As Integer = 100
        Dim CCelk As Integer = dt.Rows.Count
        Dim Info3 As String = My.Resources.Pohľadávky_po_splatnosti
        PriebehImportuFenrevel(String.Empty, Info3, CCelk.ToString, -10, False, True)
        For Each r As DataRow In dt.Rows
            CPoc += 1
            CPOpre -= 1
            If CPOpre <= 0 Then
                CPOpre = 100
                PriebehImportuFenrevel(Info3, String.Empty, String.Empty, CPoc, False, True)
            End If
            Dim R1 As String = r("z_r1").ToString.Trim
            Dim Rozdiel As Decimal = r("rozdiel")
            Using xpc As XPCollectionSun = New XPCollectionSun(nuow, GetType(tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse("[z_r1] = ?", R1))
                If xpc.Count > 0 Then
                    Dim tfrm As tOrganizacia = xpc(0)
                    ' If lPridat is False, each row replaces the stored value. The query groups by
                    ' both z_r1 and firma, so a z_r1 that appears under two firma values keeps
                    ' only the later row. If lPridat is True, the rows add up instead.
                    tfrm.PohladavkyPoSplatnosti = CDec(IIf(lPridat, tfrm.PohladavkyPoSplatnosti + Rozdiel, Rozdiel))
                    Try
                        tfrm.WriteLog = False
                        tfrm.Save()
                    Catch ex As Exception
                    End Try
                End If
            End Using
        Next
        PriebehImportuFenrevel(".", String.Empty, String.Empty, -8, False, True)
        dt = Nothing
        CPoc = 0
        CCelk = 0
    End Sub
    Private Function RocnyObratFirmy(vfpconstring As Object) As DataTable
        Dim oleCon As New OleDbConnection(vfpconstring.ToString)
        Dim oSelect As String = String.Empty
        Dim oleAdap As OleDbDataAdapter
        Dim ds As DataSet
        Dim dt As DataTable
        ' Gives one row per z_r1 holding the sum of the three suma_bez columns. Only rows with df
        ' > 0 and an empty a_pol are counted.
        oSelect = "SELECT z_r1, sum(suma_bez0+suma_bezm+suma_bezv) as suma_bez FROM VE where df>0 and empty(a_pol) group by z_r1"
        oleAdap = New OleDbDataAdapter(oSelect, oleCon)
        ds = New DataSet
        oleAdap.Fill(ds, "VE")
        dt = ds.Tables("VE")
        oleAdap = Nothing
        oSelect = Nothing
        oleCon = Nothing
        Return dt
    End Function
    Public Function PohladavkyFirmy(vfpconstring As Object) As DataTable
        Dim oleCon As New OleDbConnection(vfpconstring)
        Dim oSelect As String = String.Empty
        ' The subquery totals uhciast from ve_uhra per zaz_hpr, and the LEFT JOIN counts a missing
        ' payment as 0. The query keeps rows whose datum_s is before today and whose typ does not
        ' start with 13 or 10. For each z_r1 and firma it returns the summed suma_dphs minus the
        ' payments. For example, 500 billed with 200 paid gives a rozdiel of 300, and a fully paid
        ' partner gives 0, which HAVING leaves out.
        oSelect = "SELECT ve.z_r1, ve.firma, (SUM(ve.suma_dphs)-SUM(IIF(ISNULL(ve_uhr.uhciast),0,ve_uhr.uhciast))) as rozdiel " & _
                  "FROM ve LEFT JOIN (select ve_uhra.zaz_hpr, SUM(uhciast) as uhciast FROM ve_uhra, ve WHERE ve.zaz_hpr = ve_uhra.zaz_hpr GROUP BY ve_uhra.zaz_hpr) as ve_uhr ON ve.zaz_hpr = ve_uhr.zaz_hpr " & _
                  "where (date()-ve.datum_s)>0 AND left(ve.typ,2)<>[13] AND left(ve.typ,2)<>[10] GROUP BY z_r1,firma " & _
                  " HAVING rozdiel>0 ORDER BY firma"

        Dim oleAdap As New OleDb.OleDbDataAdapter(oSelect, oleCon)
        Dim ds As New DataSet
        oleAdap.Fill(ds, "VE")
        Dim dt As DataTable = ds.Tables("VE")
        oleAdap = Nothing
        oSelect = Nothing
        oleCon = Nothing
        Return dt
    End Function
End Class
