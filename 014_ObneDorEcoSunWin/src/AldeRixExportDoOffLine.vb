' Builds an offline copy of the application by preparing a target database and filling it from the
' source database. Inicializacia must run first. It sets the target directory, the target user and
' CielAppData; in full mode it also copies the target database file into the OFFLINE folder. Spust
' then clears that folder and converts the target up to the source data version. In full mode it
' goes on to copy lookup tables, clone the requested tPripad records with XpoKlonovac, copy the
' attachment folders they reference, update permissions and settings, and optionally copy program
' files with ExeKopirovac. Each step appends its timing and any errors to a log file in the source
' log directory.
Option Compare Text

Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.Info

Public Class AldeRixExportDoOffline : Implements IDisposable

#Region " IDisposable Support "
  ' Tento kód pridávame, aby sme mohli správne implementovať vzor profesie Dispose.
  Private UzBoloDispose As Boolean        ' Zistite duplicikáty hovorov

  ' Prepíšte Dispose, aby ste dali kód, ktorý vyčistí nespravovanú(natívnu) resource.
  Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    ' Only drops the references to both application data objects; nothing they hold is disposed
    ' here.
    If Not Me.UzBoloDispose Then
      If disposing Then
        ZdrojAppData = Nothing
        CielAppData = Nothing
      End If
    End If
    Me.UzBoloDispose = True
  End Sub

  ' Tento kód pridávame, aby sme mohli správne implementovať profesiu Dispose.
  Public Sub Dispose() Implements IDisposable.Dispose
    ' Nechajte tento kód preč. Nemeňte ho.
    Me.UzBoloDispose = False
    ' Nechajte tento kód preč. Nemeňte ho.
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

#End Region

  Private ReadOnly Property AWE As AplikaciaWinEcoSun
  ''' <summary>
  ''' Assigned only in Inicializacia, so Spust and the parameters dialog need Inicializacia to have
  ''' run first.
  ''' </summary>
  Private ReadOnly Property CielAdresar As DirectoryInfo
  ''' <summary>
  ''' Taken from the parameters dialog; Inicializacia stops with a warning when it is still Nothing
  ''' after the dialog closes.
  ''' </summary>
  Private ReadOnly Property CielUzivatel As tUzivatel
  ''' <summary>
  ''' Also taken from the dialog; when True, Spust ends by copying the program files for
  ''' CielUzivatel.
  ''' </summary>
  Private ReadOnly Property EXE As Boolean
  Private ReadOnly ParentForm As Form
  ''' <summary>
  ''' When True, Inicializacia uses the named database in place without copying it or showing the
  ''' dialog, and Spust only runs the version conversion.
  ''' </summary>
  Private LenKonverzia As Boolean
  ''' <summary>
  ''' Fixed in the constructor; both ZapisLog overloads append to it.
  ''' </summary>
  Private LogSubor As FileInfo
  Private ZdrojAppData As AplikaciaDataEcosun
  Private CielAppData As AplikaciaDataEcosun

  ''' <summary>
  ''' Deep-copies XPO objects from a source unit of work into a target one, keyed by Guid so each
  ''' source object is cloned at most once per instance; Chyba holds the message of the last failed
  ''' commit for the caller.
  ''' </summary>
  Private Class XpoKlonovac : Implements IDisposable

#Region " IDisposable Support "
    ' Tento kód pridávame, aby sme mohli správne implementovať vzor profesie Dispose.
    Private UzBoloDispose As Boolean        ' Zistite duplicikáty hovorov

    ' Prepíšte Dispose, aby ste dali kód, ktorý vyčistí nespravovanú(natívnu) resource.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
      ' Disposes both units of work, so an instance cannot be reused afterwards; the caller
      ' creates a new one.
      If Not Me.UzBoloDispose Then
        If disposing Then
          Me.VsetkyKlony.Clear()
          Me._VsetkyKlony = Nothing
          Me.ZdrojUow.Dispose()
          Me._ZdrojUow = Nothing
          Me.CielUow.Dispose()
          Me._CielUow = Nothing
        End If
      End If
      Me.UzBoloDispose = True
    End Sub

    ' Tento kód pridávame, aby sme mohli správne implementovať profesiu Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
      ' Nechajte tento kód preč. Nemeňte ho.
      Me.UzBoloDispose = False
      ' Nechajte tento kód preč. Nemeňte ho.
      Dispose(True)
      GC.SuppressFinalize(Me)
    End Sub

#End Region

    Private ReadOnly Property VsetkyKlony As Dictionary(Of Guid, Object)
    ''' <summary>
    ''' Shared so the collected attachment ids survive when the caller replaces the cloner every 500
    ''' records; it must be assigned a new list before the first Copy, since Copy adds to it
    ''' directly.
    ''' </summary>
    Public Shared Property PouzitePrilohy As List(Of Guid)
    Public ReadOnly Property Chyba As String
    Public ReadOnly Property ZdrojUow As UnitOfWorkEcoSun
    Public ReadOnly Property CielUow As UnitOfWorkEcoSun

    Public Sub New(ByVal pZdrojUow As UnitOfWorkEcoSun, ByVal pCielUow As UnitOfWorkEcoSun)
      Me._VsetkyKlony = New Dictionary(Of Guid, Object)
      Me._ZdrojUow = pZdrojUow
      Me._CielUow = pCielUow
    End Sub

    Public Sub ChybaReset()
      Me._Chyba = String.Empty
    End Sub

    Public Sub ChybaNova(ByVal pChyba As Exception)
      Me._Chyba = pChyba.Message
    End Sub

    ''' <summary>
    ''' Returns the target-session clone of pZdroj, recursing through object references and
    ''' aggregated collections; the clone is only added to CielUow, and committing is left to the
    ''' caller.
    ''' </summary>
    Public Function Copy(ByVal pZdroj As IXPSimpleObject) As Object
      Dim xpClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
      Dim xpoKlon As Object
      Dim xpoProperty As Object
      Dim xpbcKolekcia As XPBaseCollection
      Dim xpbcKolekciaKlon As XPBaseCollection
      Dim xpGuid As Guid

      If (pZdroj Is Nothing) Then
        Return Nothing
      End If

      ' zbytocne typy neklonujeme !!!
      If (TypeOf pZdroj Is tOpravnenie) OrElse (TypeOf pZdroj Is tOpravnenieTyp) OrElse (TypeOf pZdroj Is tOpravnenieAgenda) OrElse (TypeOf pZdroj Is tOpravnenieAgendaTyp) OrElse (TypeOf pZdroj Is tAuditLog) Then
        Return Nothing
      End If

      ' The key must be a Guid; DirectCast throws for any other key type.
      xpGuid = DirectCast(pZdroj.Session.GetKeyValue(pZdroj), Guid)

      ' Recorded before the cache check, so an attachment reached twice is listed twice;
      ' SpustNosice removes duplicates with Distinct.
      If (TypeOf pZdroj Is tPriloha) Then
        PouzitePrilohy.Add(xpGuid)
      End If

      ' A cache hit returns the clone already made, so two references to one source object point
      ' to one clone.
      If (Me.VsetkyKlony.ContainsKey(xpGuid)) Then
        Return Me.VsetkyKlony(xpGuid)
      End If

      xpClassInfo = Me.CielUow.GetClassInfo(pZdroj.GetType)
      ' An object already present in the target under the same key is updated rather than
      ' duplicated.
      xpoKlon = Me.CielUow.GetObjectByKey(xpClassInfo, xpGuid)

      If xpoKlon Is Nothing Then
        xpoKlon = xpClassInfo.CreateNewObject(Me.CielUow)
        ' A new clone takes the source Oid, so keys match between both databases and later runs
        ' find it by key.
        DirectCast(xpoKlon, XPObjectObneDor).Oid = DirectCast(pZdroj, XPObjectObneDor).Oid
      End If

      If TypeOf xpoKlon Is XPObjectObneDor Then
        DirectCast(xpoKlon, XPObjectObneDor).AplikacnaLogikaVypnuta = True
        DirectCast(xpoKlon, XPObjectObneDor).Klon = True
      End If

      ' Registered before any member is copied, so cycles end: if A refers to B and B back to A,
      ' Copy(A) registers A', copies B, and the inner Copy(A) returns A' from the cache.
      Me.VsetkyKlony.Add(xpGuid, xpoKlon)

      ' skopirovanie property
      For Each xpField As DevExpress.Xpo.Metadata.XPMemberInfo In xpClassInfo.PersistentProperties
        ' The key was already set from the source Oid, and service fields are managed by XPO
        ' itself.
        If (TypeOf xpField Is DevExpress.Xpo.Metadata.Helpers.ServiceField) OrElse xpField.IsKey Then
          Continue For
        End If

        If (xpField.Name = "PravaRead") OrElse (xpField.Name = "PravaWrite") OrElse (xpField.Name = "PravaDelete") Then
          Continue For
        End If

        ' Delayed members of attachments are not loaded or copied; the attachment files are copied
        ' separately by SpustPrilohy.
        If (TypeOf pZdroj Is tPriloha) AndAlso xpField.IsDelayed Then
          Continue For
        End If

        xpoProperty = xpField.GetValue(pZdroj)

        ' References to persistent objects are cloned recursively; other association members, for
        ' example a Nothing reference, are not written and keep the clone's current value.
        If TypeOf xpoProperty Is XPObjectObneDor Then
          xpField.SetValue(xpoKlon, Me.Copy(DirectCast(xpoProperty, IXPSimpleObject)))
        ElseIf Not xpField.IsAssociation Then
          xpField.SetValue(xpoKlon, xpoProperty)
        End If
      Next

      ' vytvorenie kolekcii
      For Each xpCollection As DevExpress.Xpo.Metadata.XPMemberInfo In xpClassInfo.CollectionProperties
        ' Collections marked VypnutePreExport are skipped, and only aggregated ones are copied;
        ' plain associations are reached only through the reference side of their items.
        If (DirectCast(xpCollection, DevExpress.Xpo.Metadata.XPTypeInfo).HasAttribute(GetType(VypnutePreExportAttribute))) Then
          Continue For
        End If

        If (DirectCast(xpCollection, DevExpress.Xpo.Metadata.XPTypeInfo).HasAttribute(GetType(DevExpress.Xpo.AggregatedAttribute))) Then
          xpbcKolekcia = DirectCast(xpCollection.GetValue(pZdroj), XPBaseCollection)
          xpbcKolekciaKlon = DirectCast(xpCollection.GetValue(xpoKlon), XPBaseCollection)

          For Each xpoPolozkaKolekcie As IXPSimpleObject In xpbcKolekcia
            If xpbcKolekciaKlon.BaseIndexOf(xpoPolozkaKolekcie) = -1 Then
              xpbcKolekciaKlon.BaseAdd(Me.Copy(xpoPolozkaKolekcie))
            End If
          Next
        End If

      Next

      Return xpoKlon
    End Function

  End Class

  ''' <summary>
  ''' Copies the program files, subfolders and the user's settings from the application directory of
  ''' pUzivatel into the offline folder.
  ''' </summary>
  Private Class ExeKopirovac
    Private ReadOnly Uzivatel As tUzivatel
    Private ReadOnly Root As DirectoryInfo
    Private ReadOnly CielAdresar As DirectoryInfo

    Public Sub New(ByVal pCielAdresar As DirectoryInfo, ByVal pUzivatel As tUzivatel)
      Me.Root = New DirectoryInfo(DirectCast(pUzivatel.oAplikaciaData, AplikaciaBase).Cesty.Adresar)
      Me.CielAdresar = pCielAdresar
      Me.Uzivatel = pUzivatel
    End Sub

    Private Sub KopirujSubory(ByVal pMaska As String)
      Dim listSuborov As FileInfo()

      ' Top level only; CopyTo does not overwrite, so it throws when a file of that name already
      ' exists in the target.
      listSuborov = Me.Root.GetFiles(pMaska, SearchOption.TopDirectoryOnly)

      For Each fiSubor As FileInfo In listSuborov
        fiSubor.CopyTo(Path.Combine(Me.CielAdresar.FullName, fiSubor.Name))
      Next
    End Sub

    Private Sub KopirujPodadresar(ByVal pPodadresar As String)
      Dim ziadanyZdrojovyPodadresar As DirectoryInfo

      ziadanyZdrojovyPodadresar = New DirectoryInfo(Path.Combine(Me.Root.FullName, pPodadresar))

      ' Missing subfolders are skipped silently, so an absent language or user folder is not an
      ' error.
      If Not ziadanyZdrojovyPodadresar.Exists Then
        Return
      End If

      Subory.CopyDirectory(ziadanyZdrojovyPodadresar.FullName, Path.Combine(Me.CielAdresar.FullName, pPodadresar))
    End Sub

    Public Sub Spust()

      ' Four steps, one per SplashUpdate below, numbered 1 to 4.
      AplikaciaWin.SplashInit(4, "Nosiče, export programu do off-line", String.Empty, String.Empty, True, False)

      ' Both files are written empty into the target folder, and pro.default is made read-only.
      Subory.StrToFile(String.Empty, Path.Combine(Me.CielAdresar.FullName, "alderixoffline.dat"), False, "")
      Subory.StrToFile(String.Empty, Path.Combine(Me.CielAdresar.FullName, "pro.default"), False, "")
      Subory.NastavSuborReadOnly(Path.Combine(Me.CielAdresar.FullName, "pro.default"))

      ' aplikacne subory
      AplikaciaWin.SplashUpdate(My.Resources.Pro_AldeRixExportDoOffline_KopirujuSaSubory, String.Empty, 1, False)
      Me.KopirujSubory("*.exe")
      Me.KopirujSubory("*.dll")
      Me.KopirujSubory("*.cfg")
      Me.KopirujSubory("*.conf")
      Me.KopirujSubory("*.config")
      Me.KopirujSubory("*.dat")
      Me.KopirujSubory("DatoveProstredia.mdb")
      Me.KopirujSubory("*.pdb")
      Me.KopirujSubory("*.SunVersion")
      Me.KopirujSubory("*.xml")

      ' aplikacne podadresare
      AplikaciaWin.SplashUpdate(My.Resources.Pro_AldeRixExportDoOffline_KopirujuSaPodadresare, String.Empty, 2, False)
      Me.KopirujPodadresar("Default")
      Me.KopirujPodadresar("en")
      Me.KopirujPodadresar("PrintDefinitions")
      Me.KopirujPodadresar("sk")
      Me.KopirujPodadresar("udf")

      ' settings/user
      AplikaciaWin.SplashUpdate(My.Resources.Pro_AldeRixExportDoOffline_KopirujeSaSettings, String.Empty, 3, False)
      Me.KopirujPodadresar("Settings\Default")
      Me.KopirujPodadresar("Settings\sk\(All)")
      ' Only the chosen user's own settings folder is copied, next to the shared (All) folder.
      Me.KopirujPodadresar(String.Format("Settings\sk\{0}", Me.Uzivatel.LoginMeno))
      ' data
      AplikaciaWin.SplashUpdate(My.Resources.Pro_AldeRixExportDoOffline_KopirujeSaUser, String.Empty, 4, False)
      Me.KopirujPodadresar("User\(All)")
      Me.KopirujPodadresar(String.Format("User\{0}", Me.Uzivatel.LoginMeno))

      AplikaciaWin.SplashClose(False)
    End Sub

  End Class

  ''' <summary>
  ''' Only records the source side and the log file; the target is set up later in Inicializacia.
  ''' </summary>
  Sub New(ByVal pAplikaciaWin As AplikaciaWinEcoSun, ByVal pParentForm As Form, ByVal pLenKonverzia As Boolean)
    Me._AWE = pAplikaciaWin

    Me.ZdrojAppData = Me.AWE.AplikaciaDataEcoSun

    Me.LogSubor = New FileInfo(Path.Combine(Me.ZdrojAppData.Cesty.LogDir, "Export do off-line.log"))

    Me.LenKonverzia = pLenKonverzia

    Me.ParentForm = pParentForm
  End Sub

  ''' <summary>
  ''' Copies the year settings field by field into a new AppRok, so the target does not share the
  ''' source's AppRok instance.
  ''' </summary>
  Private Function VratKlonAppRok(ByVal pAppData As AplikaciaDataEcosun) As AppRok
    Dim return_VratKlonAppRok As New AppRok

    return_VratKlonAppRok.BolaZmenaUzivatelov = pAppData.ROT.AppRok.BolaZmenaUzivatelov
    return_VratKlonAppRok.KonverziaRoku = pAppData.ROT.AppRok.KonverziaRoku
    return_VratKlonAppRok.PopisRoku = pAppData.ROT.AppRok.PopisRoku
    return_VratKlonAppRok.Rok = pAppData.ROT.AppRok.Rok
    return_VratKlonAppRok.RokuKoniec = pAppData.ROT.AppRok.RokuKoniec
    return_VratKlonAppRok.RokuZaciatok = pAppData.ROT.AppRok.RokuZaciatok
    return_VratKlonAppRok.VerziaDatRoku = pAppData.ROT.AppRok.VerziaDatRoku

    Return return_VratKlonAppRok
  End Function

  Private Function VratNoveCielAppData(ByVal pDatoveProstredie As tDatoveProstredie) As AplikaciaDataEcosun
    Dim return_VratNoveCielAppData As AplikaciaDataEcosun
    Dim zdrojovyUzivatel As tUzivatel
    Dim cielovyUzivatel As tUzivatel

    zdrojovyUzivatel = Me.ZdrojAppData.AktualnyUzivatel

    ' The target uses the source year and period but its own connection built from
    ' pDatoveProstredie; DatabaseAndSchema lets XPO create the database and schema when they are
    ' missing.
    return_VratNoveCielAppData = New AplikaciaDataEcosun(eAplikaciaTyp.Ziadna, New SpolocneAppDataEcoSun)
    return_VratNoveCielAppData.ROT.AppRok = VratKlonAppRok(Me.ZdrojAppData)
    return_VratNoveCielAppData.ROT.Obdobie = Me.ZdrojAppData.ROT.Obdobie

    return_VratNoveCielAppData.NastavDefaultDataLayerPreDP(ConnectionSun.DajConnectionString(pDatoveProstredie), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)

    return_VratNoveCielAppData.SpolocneAppData.ConnectStringSun = ObneDor.Fw.Data.ConnectionSun.DajConnectionString(pDatoveProstredie)
    return_VratNoveCielAppData.AktualneDatoveProstredie = pDatoveProstredie
    return_VratNoveCielAppData.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie = SpravaDatovehoProstredia.ConnectionStringPreDatoveProstredie(return_VratNoveCielAppData, False)

    ' The target acts as the user with login "Systém"; if the target has none, AktualnyUzivatel
    ' stays Nothing and Inicializacia returns False.
    cielovyUzivatel = (New UnitOfWorkEcoSun(return_VratNoveCielAppData)).FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUzivatelBase.LoginMeno)), "Systém"))
    return_VratNoveCielAppData.AktualnyUzivatel = cielovyUzivatel

    'Setrit volania metody do nastavenia aktualneho uzivatela, preto ideme referenciou
    Me.ZdrojAppData.AktualnyUzivatel = zdrojovyUzivatel

    Return return_VratNoveCielAppData
  End Function

  ''' <summary>
  ''' Each call opens a fresh unit of work with logging turned off; it returns Nothing before the
  ''' source application data exists.
  ''' </summary>
  Private Function VratNoveZdrojUow() As UnitOfWorkEcoSun
    Dim return_VratNoveZdrojUow As UnitOfWorkEcoSun

    If Me.ZdrojAppData Is Nothing Then
      Return Nothing
    End If

    return_VratNoveZdrojUow = New UnitOfWorkEcoSun(Me.ZdrojAppData)
    return_VratNoveZdrojUow.WriteLog = False

    Return return_VratNoveZdrojUow
  End Function

  ''' <summary>
  ''' Same as VratNoveZdrojUow but on the target, and it returns Nothing until Inicializacia has set
  ''' CielAppData.
  ''' </summary>
  Private Function VratNoveCielUow() As UnitOfWorkEcoSun
    Dim return_VratNoveCielUow As UnitOfWorkEcoSun

    If Me.CielAppData Is Nothing Then
      Return Nothing
    End If

    return_VratNoveCielUow = New UnitOfWorkEcoSun(Me.CielAppData)
    return_VratNoveCielUow.WriteLog = False

    Return return_VratNoveCielUow
  End Function

  ''' <summary>
  ''' Writes a heading with a timestamp, one indented line per message, a result line and a "---"
  ''' separator, and appends the block to the log in a single call.
  ''' </summary>
  Private Sub ZapisLog(ByVal pNadpis As String, ByVal pOznamy As List(Of ListRiadok), ByVal pVysledok As Boolean)
    Dim pisac As StringWriter

    If Me.LogSubor Is Nothing Then
      Exit Sub
    End If

    pisac = New StringWriter()
    pisac.WriteLine(String.Format("{0:dd.MM.yyyy HH:mm:ss} {1}", Now, pNadpis))

    For Each oznam As ListRiadok In pOznamy
      pisac.WriteLine(String.Format("  {0} - {1} {2}", oznam.Typ, oznam.Text, oznam.Poznamka))
    Next

    pisac.WriteLine(String.Format(My.Resources.Pro_AldeRixExportDoOffline_UlohaSkoncila0, If(pVysledok, "v poriadku.", "s chybou!")))
    pisac.WriteLine("---")

    Subory.StrToFile(pisac.ToString, Me.LogSubor.FullName, True, "")
  End Sub

  ''' <summary>
  ''' Appends one timestamped line; no log is written when LogSubor is Nothing.
  ''' </summary>
  Private Sub ZapisLog(ByVal pText As String)
    Dim pisac As StringWriter

    If Me.LogSubor Is Nothing Then
      Exit Sub
    End If

    pisac = New StringWriter()
    pisac.WriteLine(String.Format("{0:dd.MM.yyyy HH:mm:ss} {1}", Now, pText))

    Subory.StrToFile(pisac.ToString, Me.LogSubor.FullName, True, "")
  End Sub

  ''' <summary>
  ''' Sets the last used module of every user settings record in the target to OnlineShop and
  ''' commits once.
  ''' </summary>
  Private Sub SpustNastavenia()
    Dim cielUow As UnitOfWorkEcoSun

    cielUow = Me.VratNoveCielUow

    Dim nastaveniaEshopUzivatel As New XPCollectionSun(Of tNastaveniaEcoSunUzivatel)(cielUow)

    For Each nastavenie As tNastaveniaEcoSunUzivatel In nastaveniaEshopUzivatel
      nastavenie.PoslednyPouzityModul = eAplikaciaTyp.OnlineShop
    Next

    cielUow.CommitChanges()
  End Sub

  ''' <summary>
  ''' Runs the conversion pass and then the update pass, in that order.
  ''' </summary>
  Private Sub SpustCielKonverzia()
    Me.SpustCielKonverziaCore(EcoSpustit.Konvertuj)
    Me.SpustCielKonverziaCore(EcoSpustit.Aktualizuj)
  End Sub

  ''' <summary>
  ''' Only the update pass, run after the data copy.
  ''' </summary>
  Private Sub SpustCielKonverziaOpravnenia()
    Me.SpustCielKonverziaCore(EcoSpustit.Aktualizuj)
  End Sub

  ''' <summary>
  ''' Requests a conversion on the target, routes its progress events to the application window for
  ''' the duration of Konvertuj, and detaches the handlers before disposing.
  ''' </summary>
  Private Sub SpustCielKonverziaCore(ByVal pCoKonvertovat As EcoSpustit)
    Dim konverzie As KonverzieEcosun

    Me.CielAppData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Konverzia

    konverzie = New KonverzieEcosun(Me.CielAppData, pCoKonvertovat)

    AddHandler konverzie.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
    AddHandler konverzie.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL

    konverzie.Konvertuj(eNaplnenieCiselnikov.Nie)

    RemoveHandler konverzie.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
    RemoveHandler konverzie.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL

    ObneDor.Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

    konverzie.Dispose()
  End Sub

  ''' <summary>
  ''' Reads VerziaDat from the first tNastaveniaGlobal row of the target; with no target data, no
  ''' row, or a value that cannot be read, it returns -1, which makes Spust convert.
  ''' </summary>
  Private Function VratCielVerziaDat() As Integer
    Dim cielUow As UnitOfWorkEcoSun
    Dim view As XPView

    If Me.CielAppData Is Nothing Then
      Return -1
    End If

    cielUow = Me.VratNoveCielUow

    view = New XpViewSun(cielUow, GetType(tNastaveniaGlobal))
    view.Properties.Add(New ViewProperty("VerziaDat", SortDirection.None, String.Format("[{0}]", "VerziaDat"), False, True))

    Try
      Return Convert.ToInt32(view(0)(0))
    Catch ex As Exception
      Return -1
    End Try
  End Function

  ''' <summary>
  ''' Shows the dialog modally, then takes the chosen user and the EXE option from it once it
  ''' closes.
  ''' </summary>
  Private Sub OtvorParametreExportu()
    Dim form As AldeRixExportDoOfflineForm

    form = New AldeRixExportDoOfflineForm(Me.AWE, Me.ParentForm, Me.VratNoveZdrojUow, Me.CielAdresar.FullName)

    form.ShowDialog()

    Me._CielUzivatel = form.Uzivatel
    Me._EXE = form.EXE
  End Sub

  ''' <summary>
  ''' Copies each listed lookup and settings type in full, one type at a time, each with its own
  ''' units of work and one commit.
  ''' </summary>
  Private Sub SpustCiselniky()
    SpustCiselnikyCore(GetType(tZoznamStlpcov))
    SpustCiselnikyCore(GetType(tZoznamFiltrov))
    SpustCiselnikyCore(GetType(tZoznamTabuliek))

    SpustCiselnikyCore(GetType(tNastaveniaEcoSunGlobal))
    SpustCiselnikyCore(GetType(tNastaveniaEcoSunGlobalParam))
    SpustCiselnikyCore(GetType(tNastaveniaEcoSunGlobalRocna))
    SpustCiselnikyCore(GetType(tNastaveniaEcoSunPocitac))
    SpustCiselnikyCore(GetType(tNastaveniaEcoSunUzivatel))

    SpustCiselnikyCore(GetType(tNastaveniaGlobal))

    SpustCiselnikyCore(GetType(tNastaveniaOasisGlobal))
    SpustCiselnikyCore(GetType(tNastaveniaOasisUzivatel))

    SpustCiselnikyCore(GetType(tNastaveniaPamGlobal))

    SpustCiselnikyCore(GetType(tNastaveniaPCName))

    SpustCiselnikyCore(GetType(tNastaveniaPocitac))

    SpustCiselnikyCore(GetType(tNastaveniaPuGlobal))

    SpustCiselnikyCore(GetType(tNastaveniaShopGlobal))
    SpustCiselnikyCore(GetType(tNastaveniaShopPocitac))
    SpustCiselnikyCore(GetType(tNastaveniaShopSkupina))
    SpustCiselnikyCore(GetType(tNastaveniaShopUzivatel))

    SpustCiselnikyCore(GetType(tNastaveniaUzivatel))
  End Sub

  ''' <summary>
  ''' Mirrors every source record of pTyp into the target by Oid: missing records are created,
  ''' deleted ones are restored, and all are overwritten from the source.
  ''' </summary>
  Private Sub SpustCiselnikyCore(ByVal pTyp As Type)
    Dim zdrojUow As UnitOfWorkEcoSun
    Dim cielUow As UnitOfWorkEcoSun
    Dim ciselnikZdroj As XPCollectionSun
    Dim ciselnikCiel As XPObjectObneDor
    Dim pocitadlo As Integer

    zdrojUow = Me.VratNoveZdrojUow
    cielUow = Me.VratNoveCielUow

    ciselnikZdroj = New XPCollectionSun(zdrojUow, pTyp)

    AplikaciaWin.SplashInit(ciselnikZdroj.Count, "Nosiče, export do off-line", String.Empty, String.Empty, True, False)

    For Each zdrojovyCiselnik As XPObjectObneDor In ciselnikZdroj
      pocitadlo += 1

      AplikaciaWin.SplashUpdate(String.Format(My.Resources.Pro_AldeRixExportDoOffline_Ciselnik0, pTyp), String.Empty, pocitadlo, False)

      ciselnikCiel = DirectCast(cielUow.FindObject(pTyp, CriteriaOperator.Parse("Oid = ?", zdrojovyCiselnik.Oid)), XPObjectObneDor)

      If ciselnikCiel Is Nothing Then
        ' The type must have a public constructor taking the session, or Activator throws.
        ciselnikCiel = DirectCast(Activator.CreateInstance(pTyp, cielUow), XPObjectObneDor)
      ElseIf ciselnikCiel.IsDeleted Then
        ciselnikCiel.UnDelete()
      End If

      ciselnikCiel.ImportPropertyFrom(zdrojovyCiselnik, False)

      ' The Oid is set after the import, so a newly created record ends up with the source Oid.
      ciselnikCiel.Oid = zdrojovyCiselnik.Oid
    Next

    cielUow.CommitChanges()

    AplikaciaWin.SplashClose(False)
  End Sub

  ''' <summary>
  ''' Clones the given tPripad records one by one and returns, through pPouzitePrilohy, the distinct
  ''' attachment ids reached while cloning; Item1 is the Oid, and Item2 is shown in the progress
  ''' text.
  ''' </summary>
  Private Sub SpustNosice(ByVal pNosice As List(Of Tuple(Of Guid, String, Integer)), ByRef pPouzitePrilohy As List(Of Guid))
    Dim pocitadlo As Integer
    Dim klonovac As XpoKlonovac

    ' A new list for every run, so attachments from an earlier run are not carried over.
    XpoKlonovac.PouzitePrilohy = New List(Of Guid)
    klonovac = New XpoKlonovac(Me.VratNoveZdrojUow, Me.VratNoveCielUow)

    AplikaciaWin.SplashInit(pNosice.Count, "Nosiče, export dát do off-line", String.Empty, String.Empty, True, False)

    For Each ziadanyNosicInfo As Tuple(Of Guid, String, Integer) In pNosice
      pocitadlo += 1
      AplikaciaWin.SplashUpdate($"{pocitadlo} z {pNosice.Count} - Nosič číslo: {ziadanyNosicInfo.Item2}", String.Empty, pocitadlo, False)

      Me.SpustNosiceNosic(ziadanyNosicInfo.Item1, klonovac)

      ' After every 500th record, or after a failed commit, the cloner is replaced with fresh
      ' units of work and an empty clone cache; for example, records 500 and 1000 each trigger a
      ' reset.
      If (pocitadlo Mod 500 = 0) OrElse ExtensionsString.IsNotEmpty(klonovac.Chyba) Then
        klonovac.Dispose()
        klonovac = Nothing
        klonovac = New XpoKlonovac(Me.VratNoveZdrojUow, Me.VratNoveCielUow)
      End If
    Next

    pPouzitePrilohy = XpoKlonovac.PouzitePrilohy.Distinct.ToList

    AplikaciaWin.SplashClose(False)
  End Sub

  ''' <summary>
  ''' Clones one record with everything it reaches and commits it alone, so one failure costs only
  ''' that record; a missing source record is skipped.
  ''' </summary>
  Private Sub SpustNosiceNosic(ByVal pNosicOid As Guid, ByVal pKlonovac As XpoKlonovac)
    Dim zdrojovyNosic As tPripad
    Dim cielovyNosic As tPripad

    zdrojovyNosic = pKlonovac.ZdrojUow.FindObjectByOid(Of tPripad)(pNosicOid, False)

    If zdrojovyNosic Is Nothing Then
      Return
    End If

    pKlonovac.ChybaReset()

    cielovyNosic = DirectCast(pKlonovac.Copy(zdrojovyNosic), tPripad)

    Try
      pKlonovac.CielUow.CommitChanges()
    Catch ex As Exception
      pKlonovac.ChybaNova(ex)
    End Try

    ' The error is logged and left in Chyba, where SpustNosice sees it and replaces the cloner.
    If ExtensionsString.IsNotEmpty(pKlonovac.Chyba) Then
      Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_ChybaPriUkladaniDat01, vbCrLf, pKlonovac.Chyba))
    End If
  End Sub

  ''' <summary>
  ''' Copies each attachment folder, named by its Guid, from the global attachment storage into a
  ''' Prilohy folder in the target; missing folders are skipped, and copy errors are logged without
  ''' stopping the loop.
  ''' </summary>
  Private Sub SpustPrilohy(ByVal pPrilohy As List(Of Guid))
    Dim pocitadlo As Integer
    Dim zdrojovaPriloha As DirectoryInfo
    Dim cielovaPriloha As DirectoryInfo
    Dim prilohyCiel As DirectoryInfo
    Dim chyba As String

    chyba = String.Empty

    prilohyCiel = New DirectoryInfo(Path.Combine(Me.CielAdresar.FullName, "Prilohy"))
    Subory.AdresarKontrolaVytvor(prilohyCiel.FullName, True)

    AplikaciaWin.SplashInit(pPrilohy.Count, "Nosiče, export príloh do off-line", String.Empty, String.Empty, True, False)

    For Each ziadanaPriloha As Guid In pPrilohy
      pocitadlo += 1
      AplikaciaWin.SplashUpdate($"{pocitadlo} z {pPrilohy.Count}", String.Empty, pocitadlo, False)

      zdrojovaPriloha = New DirectoryInfo(Path.Combine(Me.ZdrojAppData.NastaveniaFw.Global.PrilohyUloziskoAdresar, ziadanaPriloha.ToString))
      cielovaPriloha = New DirectoryInfo(Path.Combine(prilohyCiel.FullName, ziadanaPriloha.ToString))

      If Not zdrojovaPriloha.Exists Then
        Continue For
      End If

      chyba = String.Empty

      Try
        ' The True argument overwrites files already present in the target folder.
        My.Computer.FileSystem.CopyDirectory(zdrojovaPriloha.FullName, cielovaPriloha.FullName, True)
      Catch ex As Exception
        chyba = ex.Message
      End Try

      If ExtensionsString.IsNotEmpty(chyba) Then
        Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_ChybaPriKopirovaniPrilohy01, vbCrLf, chyba))
      End If
    Next

    AplikaciaWin.SplashClose(False)
  End Sub

  Private Sub SpustEXE()
    Dim kopirovac As ExeKopirovac

    kopirovac = New ExeKopirovac(Me.CielAdresar, Me.CielUzivatel)
    kopirovac.Spust()
  End Sub

  ''' <summary>
  ''' Prepares the target before Spust and returns False after warning the user when it cannot.
  ''' </summary>
  Public Function Inicializacia(ByVal pProstredieNazov As String) As Boolean
    Dim sdp As SpravaDatovehoProstredia
    Dim cielDatabaza As tDatoveProstredie
    Dim zdrojovaDbFile As FileInfo
    Dim cielovaDbFile As FileInfo
    Dim chyba As String

    chyba = String.Empty

    Me.ZapisLog(My.Resources.Pro_AldeRixExportDoOffline_INICIALIZACIA)

    ' The offline copy always goes to the OFFLINE folder under the user's ObneDor documents.
    Me._CielAdresar = New DirectoryInfo(Path.Combine(Me.ZdrojAppData.Cesty.MojeDokumentyObneDor, "OFFLINE"))
    Subory.AdresarKontrolaVytvor(Me.CielAdresar.FullName)

    ' The data environment is looked up by name through a separate, throwaway application data
    ' object.
    sdp = New SpravaDatovehoProstredia(New AplikaciaDataEcosun(eAplikaciaTyp.Ziadna, New SpolocneAppDataEcoSun))
    cielDatabaza = sdp.UowDP.FindObject(Of tDatoveProstredie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDatoveProstredie.Nazov)), pProstredieNazov))

    If cielDatabaza Is Nothing Then
      Vystraha(My.Resources.Pro_AldeRixExportDoOffline_NieJeMozneNajstZadanePripojenieKCielovemuDatovemuProstrediu)

      Return False
    End If

    If Not Me.LenKonverzia Then
      Me.OtvorParametreExportu()

      If Me.CielUzivatel Is Nothing Then
        Vystraha(My.Resources.Pro_AldeRixExportDoOffline_ExportDoOffLineBolPreruseny)

        Return False
      End If

      ' In full mode the database file of the environment is copied into the OFFLINE folder,
      ' overwriting any earlier copy.
      zdrojovaDbFile = New FileInfo(cielDatabaza.Databaza)

      If Not zdrojovaDbFile.Exists Then
        Vystraha(My.Resources.Pro_AldeRixExportDoOffline_NeexistujeZdrojovaFDBDatabaza, String.Format(My.Resources.Pro_AldeRixExportDoOffline_Subor0, zdrojovaDbFile.FullName))

        Return False
      End If

      cielovaDbFile = New FileInfo(Path.Combine(Me.CielAdresar.FullName, zdrojovaDbFile.Name))

      Try
        zdrojovaDbFile.CopyTo(cielovaDbFile.FullName, True)
      Catch ex As Exception
        chyba = ex.Message
      End Try

      If ExtensionsString.IsNotEmpty(chyba) Then
        Vystraha(My.Resources.Pro_AldeRixExportDoOffline_NieJeMozneSkopirovatSubor, String.Format(My.Resources.Pro_AldeRixExportDoOffline_Chyba0, chyba))

        Return False
      End If

      ' From here on, the environment object points at the copy, so VratNoveCielAppData connects
      ' to the offline file, not the original.
      cielDatabaza.Databaza = cielovaDbFile.FullName
    End If

    Me.CielAppData = Me.VratNoveCielAppData(cielDatabaza)

    ' Also false when no target user named "Systém" was found.
    If CielAppData?.AktualnyUzivatel Is Nothing Then
      Return False
    End If

    Return True
  End Function

  ''' <summary>
  ''' Runs the export steps in a fixed order and returns False only when pNosice is Nothing outside
  ''' conversion-only mode.
  ''' </summary>
  Public Function Spust(ByVal pNosice As List(Of Tuple(Of Guid, String, Integer))) As Boolean
    Dim verziaDatCielovejDb As Integer
    Dim zaciatokCasu As DateTime
    Dim prilohy As List(Of Guid) = Nothing

    Me.ZapisLog(My.Resources.Pro_AldeRixExportDoOffline_START)

    zaciatokCasu = Now
    Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_VymazanieObsahuAdresara0, Me.CielAdresar.FullName))
    ' Only the contents are removed; the OFFLINE folder itself stays.
    Subory.AdresarVymazatLenObsah(Me.CielAdresar.FullName)
    Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_UkoncenieVymazaniaObsahuAdresaraTrvanie0, Retazce.RozdielCasuSlovom(Now - zaciatokCasu)))

    verziaDatCielovejDb = Me.VratCielVerziaDat

    ' Converts only when the target is behind; for example, source 12 and target 10 converts,
    ' while equal versions skip it, and an unreadable target (-1) always converts.
    If Me.ZdrojAppData.AktualnaVerziaDat > verziaDatCielovejDb Then
      zaciatokCasu = Now
      Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_SpustenaKonverziaZdroj0Ciel1, Me.ZdrojAppData.AktualnaVerziaDat, verziaDatCielovejDb))

      Me.SpustCielKonverzia()

      Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_UkoncenieKonverzieTrvanie0, Retazce.RozdielCasuSlovom(Now - zaciatokCasu)))
    End If

    If Not Me.LenKonverzia Then
      If pNosice Is Nothing Then
        Me.ZapisLog("Chyba: žiadne nosiče")

        Return False
      End If

      zaciatokCasu = Now
      Me.ZapisLog(My.Resources.Pro_AldeRixExportDoOffline_StartCiselnikov)
      Me.SpustCiselniky()
      Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_UkoncenieCiselnikovTrvanie0, Retazce.RozdielCasuSlovom(Now - zaciatokCasu)))

      zaciatokCasu = Now
      Me.ZapisLog(String.Format("Štart nosičov: počet = {0}", pNosice.Count))
      ' Must run before SpustPrilohy, because it fills prilohy, which is still Nothing until this
      ' call.
      Me.SpustNosice(pNosice, prilohy)
      Me.ZapisLog(String.Format("Ukončenie nosičov, trvanie: {0}", Retazce.RozdielCasuSlovom(Now - zaciatokCasu)))

      zaciatokCasu = Now
      Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_StartPrilohPocet0, prilohy.Count))
      Me.SpustPrilohy(prilohy)
      Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_UkonceniePrilohTrvanie0, Retazce.RozdielCasuSlovom(Now - zaciatokCasu)))

      zaciatokCasu = Now
      Me.ZapisLog(My.Resources.Pro_AldeRixExportDoOffline_StartOpravneni)
      ' Runs after the data copy, which leaves out permission records.
      Me.SpustCielKonverziaOpravnenia()
      Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_UkoncenieOpravneniTrvanie0, Retazce.RozdielCasuSlovom(Now - zaciatokCasu)))

      ' Runs after the data copy so it covers every user settings record in the target.
      Me.SpustNastavenia()

      If Me.EXE Then
        zaciatokCasu = Now
        Me.ZapisLog(My.Resources.Pro_AldeRixExportDoOffline_StartEXE)
        Me.SpustEXE()
        Me.ZapisLog(String.Format(My.Resources.Pro_AldeRixExportDoOffline_UkoncenieEXETrvanie0, Retazce.RozdielCasuSlovom(Now - zaciatokCasu)))
      End If
    End If

    Me.ZapisLog("KONIEC")
    Me.ZapisLog("---")

    Return True
  End Function

End Class
