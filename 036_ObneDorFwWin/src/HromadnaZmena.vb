' Runs batch maintenance jobs picked by a number: SpustKonverzie runs the contact-number job (3),
' the unused-permission job (2) and the record-owner initialization (1), and 0 runs all three in
' the order 3, 2, 1. The first two jobs each open a new unit of work and pass it to an overridable
' hook, which is empty here, so a subclass supplies that work. The initialization builds a
' DatabaseSchemaFunctions scanner and subscribes to its events. For each table the scanner
' reports, it fills empty VlastnikZaznamu values from tUzivatel rows and commits in batches.
' CoMamRobyt and bezHlasiek are set on each run and read later by the event handler.
Imports ObneDor.Fw.Data
Imports System.Reflection

Public Class HromadnaZmena
    Private oUow As UnitOfWorkSun
    Private oScanAssemblyDatabaseTable As DatabaseSchemaFunctions
    Private ZoznamList As New List(Of TriedaZoznamu)
    ''' <summary>
    ''' Counts the tables passed to KonvertujPoliaExtracted; it is reset to 0 before each
    ''' initialization run.
    ''' </summary>
    Private CelkoPocTabuliek As Integer = 0
    Private CelkoPocRiadkov As Integer = 0
    Private ParentForm1 As bXtraForm
    Private AplikaciaWin As AplikaciaWin
    Private AplikaciaData As AplikaciaData
    ''' <summary>
    ''' Keeps AplikaciaData from the window object; KonvertujPoliaExtracted reads AktualnyUzivatel
    ''' from this cached reference.
    ''' </summary>
    Public Sub New(lAplikaciawin As AplikaciaWin)
        AplikaciaWin = lAplikaciawin
        AplikaciaData = lAplikaciawin.AplikaciaData
    End Sub

    ''' <summary>
    ''' Pre editovanie kontaktetnych cisel nespustat cez Oznam msg, nefunguje to dobre. Kontaktniemu cislu treba nastavit
    ''' Mobile Pre SMS. Tu sa to stratilo a musi sa doplnit. Riesenei Edit formv Draw, ak je to potrbe
    ''' </summary>
    ''' <param name="akoCo">Kolko ktoru mam robit??? Ak 0 tak vsetky</param>
    ''' <remarks></remarks>
    Private CoMamRobyt As Integer
    Private bezHlasiek As Boolean
    ''' <summary>
    ''' akoCo 1, 2 or 3 runs a single job, 0 runs all of them, and any other value runs nothing.
    ''' When lbezHlasiek is True, the completion messages and the confirmation question are skipped,
    ''' and the initialization goes ahead without asking.
    ''' </summary>
    Public Sub SpustKonverzie(akoCo As Integer, lbezHlasiek As Boolean)
        bezHlasiek = lbezHlasiek
        CoMamRobyt = akoCo
        If CoMamRobyt = 3 Or CoMamRobyt = 0 Then
            ZrovnajKontaktCisla()

            If Not bezHlasiek Then
                Info.Oznam(My.Resources.Kontaktné_čísla_boli_spracovan)
            End If
        End If
        If CoMamRobyt = 2 Or CoMamRobyt = 0 Then
            ' The wait indicator is open only while the permission cleanup runs, and it is closed
            ' before the completion message is shown.
            SpolFun.WaitForStartApp(True, My.Resources.Čakajte_prosím, My.Resources.Odstraňujem_nepoužívané_oprávn)
            VymazoOpravneniNepouzivane()
            SpolFun.WaitForStartApp(False)
            If Not bezHlasiek Then
                Info.Oznam(My.Resources.Nepoužívané_oprávnenia_boli_vy)
            End If
        End If
        If CoMamRobyt = 1 Or CoMamRobyt = 0 Then
            Dim aaa = False
            If Not bezHlasiek Then
                ' With messages on, the user's answer decides whether the long initialization
                ' runs; with them off, the answer is forced to True.
                aaa = Info.Yn(My.Resources.Naozaj_spustiť_inicializáciu_v, My.Resources.Operácia_môže_trvať_niekoľko_m)
            Else
                aaa = True
            End If
            If aaa Then

                ' Each run resets the counter and list and creates a new scanner, which is
                ' released after the scan so it is not kept between runs.
                CelkoPocTabuliek = 0
                ZoznamList.Clear()
                oScanAssemblyDatabaseTable = New DatabaseSchemaFunctions(AplikaciaData)
                oScanAssemblyDatabaseTable.HlaNadpis = My.Resources.Inicializácia_vlastníkov_zázna
                InicializujZoznam()
                oScanAssemblyDatabaseTable = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Expects oScanAssemblyDatabaseTable to be set already, as SpustKonverzie does just before
    ''' calling this.
    ''' </summary>
    Public Sub InicializujZoznam()
        ' Any open wait indicator is closed before a new one is opened for the scan.
        SpolFun.WaitForStartApp(False)
        SpolFun.WaitForStartApp(True, "PS", "ČP", ParentForm1)
        Dim NoSecurityCriteria1 As Boolean = Me.AplikaciaWin.AplikaciaData.SpolocneAppData.NoSecurityCriteria
        Me.AplikaciaWin.AplikaciaData.SpolocneAppData.NoSecurityCriteria = True
        ' While ScanCurrentDomainZoznam runs, progress events go to AktualizujProgress and each
        ' table object goes to KonvertujPolia; the handlers are removed afterwards so the scanner
        ' no longer holds this instance.
        AddHandler oScanAssemblyDatabaseTable.Informuj, AddressOf AplikaciaWin.AktualizujProgress
        AddHandler oScanAssemblyDatabaseTable.dajObjectZZoznamu, AddressOf KonvertujPolia
        oScanAssemblyDatabaseTable.ScanCurrentDomainZoznam(Me.AplikaciaWin.AplikaciaData)
        RemoveHandler oScanAssemblyDatabaseTable.Informuj, AddressOf AplikaciaWin.AktualizujProgress
        RemoveHandler oScanAssemblyDatabaseTable.dajObjectZZoznamu, AddressOf KonvertujPolia
        SpolFun.WaitForStartApp(False)

        Me.AplikaciaWin.AplikaciaData.SpolocneAppData.NoSecurityCriteria = NoSecurityCriteria1
    End Sub

    Private Sub KonvertujPolia(object1 As TriedaZoznamu)
        ' Only modes 0 and 1 process the tables the scanner passes in.
        If CoMamRobyt = 0 Or CoMamRobyt = 1 Then KonvertujPoliaExtracted(object1)

    End Sub

    Private Sub KonvertujPoliaExtracted(ByVal object1 As TriedaZoznamu)
        ' Each table gets its own unit of work, created from the configured TypUow type with
        ' AplikaciaData as the constructor argument; Using disposes it even on the early Exit Sub
        ' below.
        Using uow As UnitOfWorkSun = CType(Activator.CreateInstance(Me.AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, Me.AplikaciaWin.AplikaciaData), UnitOfWorkSun)
            Dim lcoll As XPCollectionSun
            Dim xpCollectionTesting As XPCollectionSun
            ' A single tUzivatel collection is reused as a lookup, and only its Criteria changes
            ' for each record.
            xpCollectionTesting = New XPCollectionSun(uow, GetType(tUzivatel), True)
            xpCollectionTesting.NoSecurity = False

            ' The table is counted before the tVzdialenosti check, so that table is included in
            ' the count even though it is skipped.
            CelkoPocTabuliek += 1
            lcoll = New XPCollectionSun(uow, object1.TypTable, True)

            If object1.TypTable.Name.Equals("tVzdialenosti") Then Exit Sub

            Dim cl = uow.GetClassInfo(object1.TypTable)
            Dim theType As Type = cl.ClassType
            ' Only classes that have a LogVytvorilLogin property are processed; tables without it
            ' are left unchanged.
            Dim pi As PropertyInfo = theType.GetProperty("LogVytvorilLogin")
            If Not pi Is Nothing Then
                lcoll.NoSecurity = True
                Dim stprogressMax = lcoll.Count.ToString
                Dim nprogressNext As Integer = 0
                ' iprogressStep counts down from 100, so a progress line appears every 100
                ' records, e.g. "tX - 100 / 2500   (k : n)" with the group and total assigned so
                ' far.
                Dim iprogressStep As Integer = 100
                Dim pocetskupina As Integer = 0
                Dim pocetcelkovy As Integer = 0
                Dim VlastnikLoginMeno As String = ""
                Dim lLogVytvorilLogin As String
                ' The fallback login is the current user's LoginMeno, or the Administrátor
                ' resource text when no user is set.
                If Not AplikaciaData.AktualnyUzivatel Is Nothing Then
                    lLogVytvorilLogin = AplikaciaData.AktualnyUzivatel.LoginMeno
                Else
                    lLogVytvorilLogin = My.Resources.Administrátor
                End If

                For Each prop1 As XPObjectObneDor In lcoll
                    prop1.WriteLog = False
                    nprogressNext += 1
                    iprogressStep -= 1
                    If iprogressStep <= 0 Then
                        iprogressStep = 100
                        AplikaciaWin.AktualizujProgressSQL(String.Format("{2} - {0} / {1}   ({3} : {4})", nprogressNext, stprogressMax, object1.TypTable.Name, pocetskupina, pocetcelkovy), 1)
                    End If
                    ' Records that already have a VlastnikZaznamu are skipped. For the rest, the
                    ' record's own LogVytvorilLogin is tried first, then the fallback login; if
                    ' neither matches a tUzivatel row, the record stays Guid.Empty.
                    If prop1.VlastnikZaznamu = Guid.Empty Then

                        If Not String.IsNullOrEmpty(prop1.LogVytvorilLogin) Then
                            VlastnikLoginMeno = prop1.LogVytvorilLogin
                        Else
                            VlastnikLoginMeno = lLogVytvorilLogin
                        End If

                        xpCollectionTesting.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("LoginMeno=?", VlastnikLoginMeno)

                        If xpCollectionTesting.Count = 0 Then
                            VlastnikLoginMeno = lLogVytvorilLogin
                            xpCollectionTesting.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("LoginMeno=?", VlastnikLoginMeno)
                        End If

                        If xpCollectionTesting.Count > 0 Then
                            Dim user As tUzivatel = CType(xpCollectionTesting(0), tUzivatel)
                            prop1.VlastnikZaznamu = user.Oid
                            prop1.Validator = Nothing
                            prop1.NechcemOpravneniaDSN = True
                            pocetskupina += 1
                        End If
                    End If
                    ' Commits every 500 assigned records. For example, 1200 assignments commit at
                    ' 500 and 1000, and the last 200 are committed after the loop, giving
                    ' pocetcelkovy 1200.
                    If pocetskupina >= 500 Then
                        pocetcelkovy += pocetskupina
                        AplikaciaWin.AktualizujProgressSQL(String.Format("{2} - {0} / {1}   ({3} : {4})", nprogressNext, stprogressMax, object1.TypTable.Name, pocetskupina, pocetcelkovy), 1)
                        iprogressStep = 100
                        pocetskupina = 0
                        uow.CommitChanges()
                    End If
                Next prop1
                If pocetskupina > 0 Then
                    pocetcelkovy += pocetskupina
                    pocetskupina = 0
                    uow.CommitChanges()
                End If
            End If
            ' Detaches the lookup collection from the session before the unit of work is disposed.
            xpCollectionTesting.Session = Nothing
        End Using
    End Sub

    Private Sub VymazoOpravneniNepouzivane()
        ' VymazOpravneni gets operation code 2, and whatever it changes is committed here in one
        ' CommitChanges.
        Using uow As UnitOfWorkSun = CType(Activator.CreateInstance(Me.AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, Me.AplikaciaWin.AplikaciaData), UnitOfWorkSun)
            VymazOpravneni(2, uow)
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Overridable hook, empty here; the caller commits the passed unit of work afterwards.
    ''' </summary>
    Public Overridable Sub VymazOpravneni(Typoperacie As Integer, uow As UnitOfWorkSun)

    End Sub

    Private Sub ZrovnajKontaktCisla()
        ' Unlike the permission path, nothing is committed after this hook, so an override must
        ' save its own changes.
        Using uow As UnitOfWorkSun = CType(Activator.CreateInstance(Me.AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, Me.AplikaciaWin.AplikaciaData), UnitOfWorkSun)
            UpravKontakCisla(uow)
        End Using
    End Sub

    Public Overridable Sub UpravKontakCisla(uow As UnitOfWorkSun)

    End Sub

End Class
