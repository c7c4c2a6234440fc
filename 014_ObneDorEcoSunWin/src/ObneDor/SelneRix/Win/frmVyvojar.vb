Option Explicit On
Option Strict On
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Esw
Imports DevExpress.Pdf
Imports DevExpress.Pdf.Drawing
Imports ObneDor.SelneRix.Data.Fenrevel
Imports System.Net.Http
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports DevExpress.LookAndFeel
Imports DevExpress.Data.Diagram
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports FinstatApi
Imports System.Xml.Serialization
Imports ObneDor.SelneRix.Data.Scheduler
Imports System.Text
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class frmVyvojar
    Inherits bXtraFormSelneRix
    Implements iFiscalSelneRixForm


    Private Sub btnShowTimer_Click(sender As Object, e As EventArgs) Handles btnShowTimer.Click
    End Sub

    Private Sub cmdGenerujHroznuKopuParagonovDoShop_Click(sender As Object, e As EventArgs) Handles cmdGenerujHroznuKopuParagonovDoShop.Click
        Dim Pocet As String = String.Empty
        If Info.ZadajText("Generovanie bločkov", "Počet bločkov:", Pocet, "100", False) = False Then
            Info.Oznam("Akceptujem tvoj názor, teraz nebudem generovať.")
            Exit Sub
        End If
        ' A count of zero is rejected. A negative count passes this check, and the loop then runs
        ' no iterations.
        Dim PocetInt As Integer = Pocet.ToInteger
        If PocetInt = 0 Then
            Info.Vystraha("Nerob si prdel a zadaj poriadne číslo!")
            Exit Sub
        End If
        If GenerujBlocky(PocetInt) Then
            Info.Oznam("Hotovo.")
        Else
            Info.Vystraha("Čosi sa pototo!")
        End If
    End Sub

    Private Function GenerujBlocky(Pocet As Integer) As Boolean
        Dim Uow As New UnitOfWorkSelneRix(AplikaciaDataEcoSun)
        Dim Pom As String = String.Empty
        ' The fiscal layer must be initialised before VratParagonNovy and VratPlatidloHotovost are
        ' called.
        If FiscalInicializacia() = False Then Return False
        For i As Integer = 1 To Pocet
            Dim Blocek As tParagon = VratBlocek(Uow)
            ' VratBlocek returns Nothing when the stock card is missing. The iteration is then
            ' skipped and not retried, so fewer than Pocet receipts can be saved.
            If Blocek Is Nothing = False Then
                Blocek.Save()
                ' Commits every 1000 receipts, and the commit after the loop writes the rest. For
                ' 2500 receipts that is commits at 1000 and 2000, then 500 at the end.
                If i Mod 1000 = 0 Then Uow.CommitChanges()
            End If
        Next
        Uow.CommitChanges()
        Return True
    End Function

    Private Function VratBlocek(pUow As UnitOfWorkSelneRix) As tParagon
        ' Every generated receipt uses the one card with catalog number "001" in warehouse "00".
        Dim Karta As tKarta = pUow.FindObject(Of tKarta)(CriteriaOperator.Parse(
            String.Format("({0}.{1} = ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), "001", "00"))
        If Karta Is Nothing Then Return Nothing
        Dim Blocek As tParagon = Fiscal.VratParagonNovy(pUow, tParagon.eTypHlavicky.Normalna, tParagon.ePovod.Shop) : Blocek.Stav = "U"c
        Blocek.EfoxID = "VYVOJAR"
        Blocek.CisloDokladu = 9999 : Blocek.CisloUzavierky = 9999
        Dim Polozka As New tParagonPol(pUow) With {.Paragon = Blocek, .TypPolozky = tParagonPol.eTypPolozky.Normalna, .Poradie = 1}
        Polozka.SkladKarta = Karta
        Polozka.CisloPolozky = Karta.Katalog.Cislo : Polozka.NazovPolozky = Karta.Katalog.Nazov
        ' Rnd returns a value in [0, 1), so the quantity lies in [0, 10) with two decimals. For
        ' example, 0.12345 gives 1.23.
        Polozka.Vydaj = Math.Round(CDec(Rnd() * 10), 2, MidpointRounding.AwayFromZero) : Polozka.Vydaj_mj = Polozka.Vydaj
        Polozka.MJ = Karta.Katalog.MJ : Polozka.DphSadzba = Karta.Katalog.DphSadzba : Polozka.CenaDph = Math.Round(CDec(Rnd() * 100), 2, MidpointRounding.AwayFromZero)
        ' CenaCelkomDph is read only after quantity and unit price are set, so this line must stay
        ' after them.
        Dim Platba As New tPlatba(pUow) With {.Poradie = 1, .Datum = Now, .Ciastka = Polozka.CenaCelkomDph}
        Platba.Ciastka5c = Matematicke.RoundNaPatCentov(Platba.Ciastka)
        Platba.Platidlo = Fiscal.VratPlatidloHotovost(pUow) : Platba.DruhPlatby = tPlatba.eDruhPlatby.Normalna
        Blocek.Platby.Add(Platba)
        Return Blocek
    End Function

    Private Sub btnXpoBatch_Click(sender As Object, e As EventArgs) Handles btnXpoBatch.Click
        Using Uow As New UnitOfWorkSelneRix(AplikaciaData)
            Uow.TrackPropertiesModifications = False
            Uow.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Default
            Uow.LockingOption = LockingOption.None
            Dim Org = Uow.FindObject(Of tHS)(Nothing)
            ' This new tHS only carries the Oid of an existing row, so the update writes that key
            ' into HS. If no tHS row exists, Org is Nothing and the next line throws.
            Dim OrgOid = New tHS(Uow)
            OrgOid.Oid = Org.Oid
            ' The object built in the lambda supplies the values to assign. The criteria limits
            ' the update to rows whose GCRecord is null, meaning rows not marked deleted.
            Uow.Update(Of tOrganizacia)(Function() New tOrganizacia(Uow) With {.HS = OrgOid, .Tag1 = "Tag2", .Kredit = CDec(123.456)}, CriteriaOperator.Parse("isnull(GCRecord)"))
        End Using
    End Sub

    Private Sub cmdDennyVydajNuluj_Click(sender As Object, e As EventArgs) Handles cmdDennyVydajNuluj.Click
        If Info.Yn("Vynulovať všetky denné pohyby všetkých kariet?") = False Then Exit Sub
        Using Uow As New UnitOfWorkSelneRix(AplikaciaData)
            Uow.TrackPropertiesModifications = False
            Uow.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Default
            Uow.LockingOption = LockingOption.None
            ' Sets VydajDenny to 0 on all such cards in one update, without loading each card.
            Uow.Update(Of tKarta)(Function() New tKarta(Uow) With {.VydajDenny = 0}, CriteriaOperator.Parse("isnull(GCRecord)"))
        End Using
        Info.Oznam("Všetky denné pohyby boli vynulované.")
    End Sub

    Private Sub BSimpleButtonCisloSlovom_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCisloSlovom.Click
        Dim Cislo As Decimal
        Try
            ' An empty or non-numeric input makes Convert.ToDecimal throw, which leads to the
            ' warning below.
            Cislo = Convert.ToDecimal(InputBox("Číslo:", "Zadaj"))
        Catch ex As Exception
            Info.Vystraha("Ale no tak, zadaj poriadne číslo!")
            Exit Sub
        End Try
        Info.Oznam(Retazce.DecimalSlovom(Cislo))

    End Sub

    Private Sub cmdVyvojarBramerio_Click(sender As Object, e As EventArgs) Handles cmdVyvojarBramerio.Click
        Dim ObjFrm As New VyvojarBramerio(CType(AplikaciaWinEcoSun, AplikaciaWin)) : ObjFrm.ShowDialog()
    End Sub

    Private Sub btnDoplnUhrady_Click(sender As Object, e As EventArgs) Handles btnDoplnUhrady.Click
        Dim Fiscal As New FiscalSelneRix()
        Using Uow As New UnitOfWorkSelneRix(AplikaciaData)
            Dim DennaUzaverkaKolekcia As New XPCollection(Of tDennaUzavierka)(Uow)
            For Each DennaUzaverka In DennaUzaverkaKolekcia
                If DennaUzaverka.DokladUzavierky.Saldo Is Nothing Then
                End If
            Next
        End Using
    End Sub

#Region "Zehlicky, ale stupajuce do XPO"
    Private Sub BSimpleButton6_Click(sender As Object, e As EventArgs) Handles BSimpleButton6.Click
        Dim connString As String = AsaConnectionProvider.GetConnectionString("sql", "demokasa", "dbuser", "<password>")
        Dim xsDictionary As IDataLayer = XpoDefault.GetDataLayer(connString, DevExpress.Xpo.DB.AutoCreateOption.None)
        XpoDefault.DataLayer = xsDictionary
        Dim xpSession As New UnitOfWork(xsDictionary)
        Dim queryData As SelectedData = xpSession.ExecuteQueryWithMetadata("Select * from VCS")
    End Sub
#End Region

    Private Sub btnParse_Click(sender As Object, e As EventArgs) Handles btnParse.Click
        Using Uow As New UnitOfWorkSelneRix(AplikaciaData)
            Dim Org As tOrganizacia = Uow.FindObject(Of tOrganizacia)(Nothing)
            Dim S As String = Org.GetMergedTextAndFields(BButtonEditWithFields1.Text)
            MessageBox.Show(S)
        End Using
    End Sub

    Private Sub btnExcelPivot_Click(sender As Object, e As EventArgs) Handles btnExcelPivot.Click
        Using Uow As New UnitOfWorkSelneRix(AplikaciaData)
            Dim XE As New BiExcelHelper(Uow)
            XE.Test2()
        End Using
    End Sub

    Private Sub BSimpleButtonOpravSaldo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpravSaldo.Click
        Dim Uow As New UnitOfWorkSelneRix(AplikaciaDataEcoSun)
        Dim saldoList = From sal As tSaldo In New XPQuery(Of tSaldo)(Uow) Select sal
        Dim oidZdrojList As New List(Of Guid)()
        ' Rows with an empty OidZdroj are skipped below, so this starting value never matches the
        ' first row that is compared.
        Dim oidZdrojPom As Guid = Guid.Empty
        ' Sorting by OidZdroj puts rows with the same source next to each other, so a duplicate is
        ' found by comparing each row with the one before it. Sorted A, A, B gives one hit, for A.
        For Each sal As tSaldo In saldoList.OrderBy(Function(x) x.OidZdroj)
            If sal.IsDeleted Then Continue For
            If sal.OidZdroj.Equals(Guid.Empty) Then Continue For

            If sal.OidZdroj.Equals(oidZdrojPom) Then
                ' With three or more rows for one source, every row after the first matches, so
                ' Contains keeps the source in the list only once. A, A, A adds A once.
                If Not oidZdrojList.Contains(sal.OidZdroj) Then oidZdrojList.Add(sal.OidZdroj)
            End If
            oidZdrojPom = sal.OidZdroj
        Next

        Dim DokladVE As tDokladVE
        Dim NorritecList As XPCollection(Of tSaldo)
        Dim VymazaneSald As Integer

        For Each oidZdroj As Guid In oidZdrojList
            NorritecList = New XPCollection(Of tSaldo)(Uow, CriteriaOperator.Parse(String.Format("{0} = ?", "OidZdroj"), oidZdroj))
            ' With fewer than two rows for the source there is nothing to mark.
            If NorritecList.Count < 2 Then Continue For
            For Each sal As tSaldo In NorritecList
                ' The source document's Oid is the row's OidZdroj. The tSaldo row that the
                ' document's Saldo points to is kept, and every other row for that source is
                ' marked.
                DokladVE = Uow.FindObjectByOid(Of tDokladVE)(sal.OidZdroj, False)
                If DokladVE Is Nothing Then Continue For
                If DokladVE.Saldo Is Nothing = False Then
                    If DokladVE.Saldo.Oid.Equals(sal.Oid) = False Then
                        SpolFun.DebugPrint(DokladVE.CisloFa.ToString())
                        ' Rows are only flagged here and are not deleted. Nothing is written until
                        ' the single commit after the loops.
                        sal.ServisnaSprava = "DELETE" : sal.ManualneZadane = True
                        VymazaneSald += 1
                    End If
                End If
            Next
        Next
        Uow.CommitChanges()
        If VymazaneSald > 0 Then
            Info.Oznam($"V tSaldo bolo označených {VymazaneSald} záznamov.", "Stĺpec: PripraveneNaVymaz")
        Else
            Info.Oznam($"V tSaldo neboli nájdené žiadne duplicity.")
        End If


    End Sub

    Private Sub BSimpleButtonSchedulerResourceTree_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSchedulerResourceTree.Click
        Dim z As New GridUzivatelUlohaCasOs(Me.AplikaciaWinEcoSun, Guid.Empty)
        z.ShowDialog()
    End Sub

    Private Sub chkFiskalDemo_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub BSimpleButtonVymazPrehliadkyVTZ_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVymazPrehliadkyVTZ.Click
        Dim index As Integer = 0, message As String = String.Empty
        Dim sb As New StringBuilder()

        Dim Uow As New UnitOfWorkSelneRix(AplikaciaDataEcoSun)

        Dim ztvQuery = New XPQuery(Of tZariadenie)(Uow)
        ' Only devices with more than 15 inspections are processed.
        Dim ztvList As List(Of tZariadenie) = (From z As tZariadenie In ztvQuery Where z.PrehliadkyZariadenia.Count > 15 Select z).ToList
        sb.AppendLine($"Vymazávanie zbytočných prehliadok, počet zariadení {ztvList.Count} s počtom prehliadok viac ako 15")

        ' The splash range is the device count, and index counts up to it.
        AplikaciaWin.SplashInit(ztvList.Count, "Vymazávanie zbytočných prehliadok", "Prebieha výmaz zbytočných prehliadok ...", String.Empty, True, False)

        For Each ztv As tZariadenie In ztvList

            index += 1
            message = $"Zariadenie názov : {ztv.Nazov}, {ztv.DruhVtz.ToString} zariadenie má {ztv.PrehliadkyZariadenia.Count} prehliadok"
            sb.AppendLine(message)
            AplikaciaWin.SplashUpdate(message, String.Empty, index, False)

            Dim zdravaPrehliadka As tPrehliadka = Uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("Dokoncene=?", True))
            Dim nezdravaPrehliadka As tPrehliadka = Uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("Dokoncene=?", False))
            DeleteZbytocnePrehliadkyVTZ(Uow, ztv.Oid.ToString, zdravaPrehliadka.Oid.ToString, nezdravaPrehliadka.Oid.ToString)
        Next

        AplikaciaWin.SplashClose(False)

        ' The log is written only after every device has been processed.
        Subory.StrToFile(Retazce.StringToByteArray(sb.ToString), "LogXlsVymazanePrehliadky.txt", False)

    End Sub

    Private Sub DeleteZbytocnePrehliadkyVTZ(Uow As UnitOfWorkSelneRix, OidZariadenie As String, OidPrehliadka As String, OidUloha As String)

        Dim SQLstrMeranie As String
        Dim SQLstrPrehliadka As String
        Dim SQLstrUloha As String

        Dim pomGuid As Guid
        ' Nothing runs unless all three strings parse as Guid, so only Guid-formatted text reaches
        ' the SQL below.
        If Not Guid.TryParse(OidZariadenie, pomGuid) OrElse Not Guid.TryParse(OidPrehliadka, pomGuid) OrElse Not Guid.TryParse(OidUloha, pomGuid) Then Exit Sub

        ' Engines not listed exit without deleting anything.
        Select Case AplikaciaDataEcoSun.SQLEngine()

            Case eSQLEngineType.PostgreSQL
                SQLstrMeranie = $"DELETE V FROM ""tMeranieVelicina"" V LEFT JOIN ""tPrehliadka"" P ON ""V"".""Prehliadka"" = ""P"".""Oid"" LEFT JOIN ""tUloha"" U ON ""U"".""Oid""=""P"".""Oid"" WHERE ""U"".""Zariadenie"" = {OidZariadenie} AND ""U"".""Oid"" <> {OidPrehliadka} AND ""U"".""Oid"" <> {OidUloha}"
                SQLstrPrehliadka = $"DELETE P FROM ""tPrehliadka"" P LEFT JOIN ""tUloha"" U ON ""U"".""Oid"" = ""P"".""Oid"" WHERE ""U"".""Zariadenie"" = {OidZariadenie} AND ""U"".""Oid"" <> {OidPrehliadka} AND ""U"".""Oid"" <> {OidUloha}"
                SQLstrUloha = $"DELETE U FROM ""tUloha"" U WHERE ""U"".""Zariadenie"" = {OidZariadenie} AND ""U"".""Oid"" <> {OidPrehliadka} AND ""U"".""Oid"" <> {OidUloha}"

            Case eSQLEngineType.MSSQL_SERVER, eSQLEngineType.MSSQL_LOCAL, eSQLEngineType.MSSQL_EXPRESS, eSQLEngineType.Firebird
                SQLstrMeranie = $"DELETE V FROM tMeranieVelicina V LEFT JOIN tPrehliadka P ON V.Prehliadka = P.Oid LEFT JOIN tUloha U ON U.Oid = P.Oid WHERE U.Zariadenie = ""{OidZariadenie}"" AND U.Oid <> ""{OidPrehliadka}"" AND U.Oid <> ""{OidUloha}"""
                SQLstrPrehliadka = $"DELETE P FROM tPrehliadka P LEFT JOIN tUloha U ON U.Oid = P.Oid WHERE U.Zariadenie = ""{OidZariadenie}"" AND U.Oid <> ""{OidPrehliadka}"" AND U.Oid <> ""{OidUloha}"""
                SQLstrUloha = $"DELETE U FROM tUloha U WHERE U.Zariadenie = ""{OidZariadenie}"" AND U.Oid <> ""{OidPrehliadka}"" AND U.Oid <> ""{OidUloha}"""

            Case Else
                Exit Sub
        End Select

        Try

            ' Measurements go first, then inspections, then tasks, so child rows are removed
            ' before the rows they reference. Every row for the device except the two passed Oids
            ' is removed.
            Uow.ExecuteNonQuery(SQLstrMeranie)
            Uow.ExecuteNonQuery(SQLstrPrehliadka)
            Uow.ExecuteNonQuery(SQLstrUloha)

        Catch ex As Exception
        End Try

    End Sub

End Class
End Namespace
