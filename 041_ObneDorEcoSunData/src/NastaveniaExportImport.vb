' Moves a user's settings or the global settings between the database and a ZIP file, and copies
' settings from one user to another. Export writes each settings object, the permissions and the
' favorites into XML files in the temp folder through XmlXpo, then adds them at the ZIP root.
' Import extracts the ZIP into the same temp folder and reads those files back by the same names.
' Per-user work runs in a fresh unit of work held in tmpUow, into which the user is re-fetched so
' every change commits there, and the unit is disposed before the in-memory settings are reloaded.
Imports System.IO
Imports DevExpress.Data.Filtering

Public Class NastaveniaExportImport
    Inherits Fw.Data.NastaveniaExportImportBase

    ''' <summary>
    ''' Unit of work shared by a public import or export method and its helpers. Each of those
    ''' methods creates it at the start and disposes it at the end, and helpers called with no user
    ''' read global settings through it.
    ''' </summary>
    Dim tmpUow As Fw.Data.UnitOfWorkSun 'na IDisposable

    Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Sub ImportZoSuboru(ciel As Fw.Data.tUzivatelBase, subor As String, parametre As Boolean, settings As Boolean, opravnenia As Boolean)

        ' Re-fetching ciel by Oid inside the new unit of work makes the helpers, which use
        ' ciel.Uow, write into tmpUow rather than into the caller's session.
        tmpUow = DirectCast(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaData}), Fw.Data.UnitOfWorkSun)
        ciel = DirectCast(tmpUow.GetObjectByKey(ciel.GetType, ciel.Oid), Fw.Data.tUzivatelBase)

        'extract ZIP subor
        Try
            ' Every entry is checked before anything is written, so a ZIP with one bad path leaves
            ' the temp folder untouched. Existing files with the same names are overwritten.
            Using archive As DevExpress.Compression.ZipArchive = DevExpress.Compression.ZipArchive.Read(subor)
                OverCestyVArchive(archive, oAplikaciaData.Cesty.Temp)
                archive.Extract(oAplikaciaData.Cesty.Temp, DevExpress.Compression.AllowFileOverwriteMode.Allow)
            End Using
            ' The backup runs after extraction succeeds but before the import helpers delete and
            ' replace the user's settings and user folders.
            If settings Then ZalohaSettingsAndUser(ciel)
        Catch ex As Exception
            Throw
        End Try
        If settings Then
            ' Each of these two helpers does nothing when its nested ZIP is absent from the
            ' extracted files.
            ImportSettingsZoZipu(ciel)
            ImportUserZoZipu(ciel)
        End If
        If parametre Then
            ' Each call reads the file named after the type plus .xml from the temp folder. The
            ' list matches the user types written by ExportDoSuboru, so an exported file
            ' round-trips.
            ImportNastaveniZXml(Of Fw.Data.tNastaveniaUzivatel)(ciel)
            ImportNastaveniZXml(Of Data.tNastaveniaEcoSunUzivatel)(ciel)
            ImportNastaveniZXml(Of Data.tNastaveniaOasisUzivatel)(ciel)
            ImportNastaveniZXml(Of Data.tNastaveniaShopUzivatel)(ciel)
            ImportFavoritesZoZipu(ciel)
        End If
        If opravnenia Then ImportOpravneniZXml(ciel)

        ' Disposing first drops the temporary session, and the reload then pulls the committed
        ' values into the application's cached settings.
        tmpUow.Dispose()
        Me.ReloadNastaveniaUzivatel()
    End Sub

    ''' <summary>
    ''' Restores the favorites file into the target user's location and refreshes the main form's
    ''' navigation, only when odkazAplikaciaWin is set.
    ''' </summary>
    Private Sub ImportFavoritesZoZipu(ciel As Fw.Data.tUzivatelBase)
        If Me.oAplikaciaData.odkazAplikaciaWin IsNot Nothing Then
#Disable Warning BC42016
            If System.IO.File.Exists(Me.oAplikaciaData.Cesty.Temp & "FavoritesMDI.xml") Then
                Dim AllMainForm As Object
                Try
                    ' A failed copy ends the method quietly, and the navigation is then not
                    ' refreshed.
                    File.Copy(Me.oAplikaciaData.Cesty.Temp & "FavoritesMDI.xml", Me.oAplikaciaData.odkazAplikaciaWin.FavoritesSubor(ciel), True)
                Catch ex As Exception
                    Exit Sub
                End Try


                ' AllMainForm is typed Object, so Navigacia and MenuText are bound at run time.
                AllMainForm = Me.oAplikaciaData.odkazAplikaciaWin.MainForm
                If AllMainForm IsNot Nothing Then
                    AllMainForm.Navigacia(AllMainForm.MenuText)
                End If
            End If

        End If
    End Sub


#Enable Warning BC42016

    ''' <summary>
    ''' Throws before extraction if any entry would land outside cielovyAdresar, and an empty target
    ''' falls back to the current directory. The base is made absolute with a trailing separator so
    ''' that a sibling folder such as C:\TempX fails the prefix test against C:\Temp\.
    ''' </summary>
    Private Shared Sub OverCestyVArchive(archive As DevExpress.Compression.ZipArchive, cielovyAdresar As String)
        Dim zaklad As String = Path.GetFullPath(If(String.IsNullOrEmpty(cielovyAdresar), ".", cielovyAdresar))
        If Not zaklad.EndsWith(Path.DirectorySeparatorChar.ToString()) Then zaklad &= Path.DirectorySeparatorChar
        For Each item As DevExpress.Compression.ZipItem In archive
            ' Leading slashes are trimmed so a rooted entry is combined under the base instead of
            ' replacing it, and GetFullPath then collapses ".." segments. With base C:\Temp\,
            ' "a/b.xml" gives C:\Temp\a\b.xml and passes, while "../x.xml" gives C:\x.xml and
            ' throws.
            Dim cesta As String = Path.GetFullPath(Path.Combine(zaklad, item.Name.TrimStart("/"c, "\"c)))
            ' The second test admits an entry that resolves to the base folder itself. For
            ' example, "." gives C:\Temp, which plus a separator equals the base.
            If Not cesta.StartsWith(zaklad, StringComparison.OrdinalIgnoreCase) AndAlso
               Not (cesta & Path.DirectorySeparatorChar).Equals(zaklad, StringComparison.OrdinalIgnoreCase) Then
                Throw New IOException("Neplatná cesta v archíve: " & item.Name)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Global counterpart of ImportZoSuboru: no user is involved, so each settings type is looked
    ''' up in tmpUow without a user filter.
    ''' </summary>
    Public Sub ImportGlobalZoSuboru(subor As String)
        'extract ZIP subor
        Try
            Using archive As DevExpress.Compression.ZipArchive = DevExpress.Compression.ZipArchive.Read(subor)
                OverCestyVArchive(archive, oAplikaciaData.Cesty.Temp)
                archive.Extract(oAplikaciaData.Cesty.Temp, DevExpress.Compression.AllowFileOverwriteMode.Allow)
            End Using
        Catch ex As Exception
            Throw
        End Try
        ' tmpUow is created only after extraction, so a rejected or unreadable ZIP throws before
        ' any unit of work exists.
        tmpUow = DirectCast(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaData}), Fw.Data.UnitOfWorkSun)
        ImportNastaveniZXml(Of Fw.Data.tNastaveniaGlobal)(Nothing)
        ImportNastaveniZXml(Of Data.tNastaveniaEcoSunGlobal)(Nothing)
        ImportNastaveniZXml(Of Data.tNastaveniaOasisGlobal)(Nothing)
        ImportNastaveniZXml(Of Data.tNastaveniaShopGlobal)(Nothing)
        ImportNastaveniZXml(Of Data.tNastaveniaPamGlobal)(Nothing)
        ImportNastaveniZXml(Of Data.tNastaveniaPuGlobal)(Nothing)
        tmpUow.Dispose()

        ' Pam and Pu are reloaded here to match the two extra global types imported above.
        Me.ReloadNastaveniaGlobal()
    End Sub

    ''' <summary>
    ''' Each line casts oAplikaciaData to AplikaciaDataEcosun with DirectCast, which throws
    ''' InvalidCastException for any other application data type.
    ''' </summary>
    Private Sub ReloadNastaveniaUzivatel()

        DirectCast(oAplikaciaData, AplikaciaDataEcosun).NastaveniaFw.Uzivatel.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelShop.DeepReload()
    End Sub
    Private Sub ReloadNastaveniaGlobal()

        DirectCast(oAplikaciaData, AplikaciaDataEcosun).NastaveniaFw.Global.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalShop.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.DeepReload()
        DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.DeepReload()
    End Sub


    ''' <summary>
    ''' Replaces the user's settings folder with the content of the nested SettingsUzivatel.zip. The
    ''' folder is deleted recursively first so that files absent from the ZIP do not survive.
    ''' </summary>
    Private Sub ImportSettingsZoZipu(ciel As Fw.Data.tUzivatelBase)
        Dim zdrojsetzip As String
        zdrojsetzip = Me.oAplikaciaData.Cesty.Temp & "SettingsUzivatel.zip"
        If File.Exists(zdrojsetzip) Then
            Directory.Delete(Me.oAplikaciaData.Cesty.SettingsUzivatel(ciel.LoginMeno), True)
            Using archive As DevExpress.Compression.ZipArchive = DevExpress.Compression.ZipArchive.Read(zdrojsetzip)
                OverCestyVArchive(archive, Me.oAplikaciaData.Cesty.SettingsUzivatel(ciel.LoginMeno))
                archive.Extract(Me.oAplikaciaData.Cesty.SettingsUzivatel(ciel.LoginMeno), DevExpress.Compression.AllowFileOverwriteMode.Allow)
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Does the same replacement for the user folder, using UserUzivatel.zip.
    ''' </summary>
    Private Sub ImportUserZoZipu(ciel As Fw.Data.tUzivatelBase)
        Dim zdrojsetzip As String
        zdrojsetzip = Me.oAplikaciaData.Cesty.Temp & "UserUzivatel.zip"
        If File.Exists(zdrojsetzip) Then
            Directory.Delete(Me.oAplikaciaData.Cesty.UserUzivatel(ciel.LoginMeno), True)
            Using archive As DevExpress.Compression.ZipArchive = DevExpress.Compression.ZipArchive.Read(zdrojsetzip)
                OverCestyVArchive(archive, Me.oAplikaciaData.Cesty.UserUzivatel(ciel.LoginMeno))
                archive.Extract(Me.oAplikaciaData.Cesty.UserUzivatel(ciel.LoginMeno), DevExpress.Compression.AllowFileOverwriteMode.Allow)
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Copies one settings object from the type's XML file in the temp folder onto the matching
    ''' database object, creating that object if it is missing. With a user, it uses the user's
    ''' session and filters on Uzivatel.Oid; without one, it takes the first object of the type in
    ''' tmpUow.
    ''' </summary>
    Private Sub ImportNastaveniZXml(Of T)(cielUzivatelBase As Fw.Data.tUzivatelBase)
        Dim Uow As Fw.Data.UnitOfWorkSun
        If cielUzivatelBase IsNot Nothing Then
            Uow = cielUzivatelBase.Uow
        Else
            Uow = tmpUow
        End If
        Dim TypT As Type = GetType(T)
        Dim ciel As Fw.Data.XPObjectObneDor
        If cielUzivatelBase Is Nothing Then
            ciel = DirectCast(Uow.FindObject(TypT, Nothing), Fw.Data.XPObjectObneDor)
        Else
            ciel = DirectCast(Uow.FindObject(TypT, CriteriaOperator.Parse("Uzivatel.Oid=?", cielUzivatelBase.Oid)), Fw.Data.XPObjectObneDor)
        End If
        If ciel Is Nothing Then
            ' The settings type needs a constructor taking a unit of work. A new per-user object
            ' is linked to the user before its properties are copied.
            ciel = DirectCast(Activator.CreateInstance(GetType(T), New Object() {Uow}), Fw.Data.XPObjectObneDor)
            If cielUzivatelBase IsNot Nothing Then
                ciel.SetMemberValue("Uzivatel", cielUzivatelBase)
            End If
        End If
        Dim zdrojxml As String
        zdrojxml = Me.oAplikaciaData.Cesty.Temp & TypT.Name & ".xml"
        Using oXmlXpo As New XmlXpo(zdrojxml)
            Dim zdroj As Fw.Data.XPObjectObneDor
            ' ExportNastaveniDoXml writes a single object per file, so the first object found is
            ' the source. When there is none, the target keeps its values.
            zdroj = DirectCast(oXmlXpo.Uow.FindObject(TypT, Nothing), Fw.Data.XPObjectObneDor)
            If zdroj IsNot Nothing Then
                ciel.ImportPropertyFrom(zdroj)
            End If
        End Using
        ' The commit runs even without a source, so a newly created target is still saved.
        Uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Overwrites the access values of permissions the user already has, matching them by Typ.Id
    ''' against Opravnenia.xml. Permissions found only in the file are ignored, and those missing
    ''' from it keep their values.
    ''' </summary>
    Private Sub ImportOpravneniZXml(ciel As Fw.Data.tUzivatelBase)
        Dim Uow = CType(ciel, Fw.Data.XPObjectObneDor).Uow
        Dim zdrojxml As String
        zdrojxml = Me.oAplikaciaData.Cesty.Temp & "Opravnenia.xml"
        Dim opr As Fw.Data.tOpravnenie
        Using oXmlXpo As New XmlXpo(zdrojxml)
            For Each oprz As Fw.Data.tOpravnenie In ciel.Opravnenia
                opr = oXmlXpo.Uow.FindObject(Of Fw.Data.tOpravnenie)(CriteriaOperator.Parse("Typ.Id=?", oprz.Typ.Id))
                If opr IsNot Nothing Then
                    oprz.Pristup = opr.Pristup
                End If
            Next
            For Each oprz As Fw.Data.tOpravnenieAgenda In ciel.OpravneniaAgenda
                Dim opAgendaz As Fw.Data.tOpravnenieAgenda
                opAgendaz = oXmlXpo.Uow.FindObject(Of Fw.Data.tOpravnenieAgenda)(CriteriaOperator.Parse("Typ.Id=?", oprz.Typ.Id))
                If opAgendaz IsNot Nothing Then
                    oprz.Citanie = opAgendaz.Citanie
                    oprz.Novy = opAgendaz.Novy
                    oprz.Zmena = opAgendaz.Zmena
                    oprz.Vymaz = opAgendaz.Vymaz
                End If
            Next

        End Using

        ' The changed objects live in the user's session, which is tmpUow when called from
        ' ImportZoSuboru, and all of them are committed here at once.
        Uow.CommitChanges()
    End Sub

    ''' <summary> Vytvorí ZIP nastavení uzivatela a nastaveni opravneni</summary>
    Public Sub ExportDoSuboru(zdroj As Fw.Data.tUzivatelBase, subor As String, parametre As Boolean, settings As Boolean, opravnenia As Boolean)

        ' The user is re-fetched into the new tmpUow, so every helper below queries through that
        ' session.
        tmpUow = DirectCast(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaData}), Fw.Data.UnitOfWorkSun)
        zdroj = DirectCast(tmpUow.GetObjectByKey(zdroj.GetType, zdroj.Oid), Fw.Data.tUzivatelBase)

        Dim archive As New DevExpress.Compression.ZipArchive
        If parametre Then
            ExportNastaveniDoXml(Of Fw.Data.tNastaveniaUzivatel)(zdroj, archive)
            ExportNastaveniDoXml(Of Data.tNastaveniaEcoSunUzivatel)(zdroj, archive)
            ExportNastaveniDoXml(Of Data.tNastaveniaOasisUzivatel)(zdroj, archive)
            ExportNastaveniDoXml(Of Data.tNastaveniaShopUzivatel)(zdroj, archive)
            ExportFavorites(zdroj, archive)
        End If
        If opravnenia Then ExportOpravneniDoXml(zdroj, archive)
        If settings Then
            ' The settings and user folders go in as nested ZIPs at the archive root. The import
            ' side looks for them as SettingsUzivatel.zip and UserUzivatel.zip in the temp folder.
            archive.AddFile(ZipSettingsPath(zdroj), "/")
            archive.AddFile(ZipUserPath(zdroj), "/")
        End If
        ' Only the entries added above are saved, so with all three flags False the ZIP is empty.
        archive.Save(subor)
        archive.Dispose()
        tmpUow.Dispose()


    End Sub

    ''' <summary>
    ''' Copies the favorites into the temp folder under the fixed name FavoritesMDI.xml. The entry
    ''' name is then the same for every user, and it is the name ImportFavoritesZoZipu expects.
    ''' </summary>
    Private Sub ExportFavorites(zdroj As Fw.Data.tUzivatelBase, archive As DevExpress.Compression.ZipArchive)
        If Me.oAplikaciaData.odkazAplikaciaWin IsNot Nothing Then
#Disable Warning BC42016
            Dim SourceFav As String
            SourceFav = Me.oAplikaciaData.odkazAplikaciaWin.FavoritesSubor(zdroj)
            If IO.File.Exists(SourceFav) Then
                File.Copy(SourceFav, Me.oAplikaciaData.Cesty.Temp & "FavoritesMDI.xml", True)
                archive.AddFile(Me.oAplikaciaData.Cesty.Temp & "FavoritesMDI.xml", "/")
            End If
#Enable Warning BC42016
        End If
    End Sub

    ''' <summary> Vytvorí ZIP s global settings</summary>
    Public Sub ExportGlobalDoSuboru(subor As String)

        Dim archive As New DevExpress.Compression.ZipArchive

        ' Global settings have no user to reach a session from, so ExportNastaveniDoXml reads them
        ' through tmpUow.
        tmpUow = DirectCast(Activator.CreateInstance(oAplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaData}), Fw.Data.UnitOfWorkSun)

        ExportNastaveniDoXml(Of Fw.Data.tNastaveniaGlobal)(Nothing, archive)
        ExportNastaveniDoXml(Of Data.tNastaveniaEcoSunGlobal)(Nothing, archive)
        ExportNastaveniDoXml(Of Data.tNastaveniaOasisGlobal)(Nothing, archive)
        ExportNastaveniDoXml(Of Data.tNastaveniaShopGlobal)(Nothing, archive)
        ExportNastaveniDoXml(Of Data.tNastaveniaPamGlobal)(Nothing, archive)
        ExportNastaveniDoXml(Of Data.tNastaveniaPuGlobal)(Nothing, archive)

        ' The database is not needed once the XML files exist in the temp folder.
        tmpUow.Dispose()

        archive.Save(subor)
        archive.Dispose()
    End Sub
    ''' <summary>
    ''' Writes the user's permissions into a fresh Opravnenia.xml, minus those
    ''' NepovoleneOpravneniePreImport rejects. Each permission carries a copy of its type, so the
    ''' file stands on its own.
    ''' </summary>
    Private Sub ExportOpravneniDoXml(zdroj As Fw.Data.tUzivatelBase, archive As DevExpress.Compression.ZipArchive)
        Dim xmlsubor As String
        xmlsubor = Me.oAplikaciaData.Cesty.Temp & "Opravnenia.xml"
        Using oXmlXpo As New XmlXpo(xmlsubor, True)
            For Each opr As Fw.Data.tOpravnenie In zdroj.Opravnenia
                If NepovoleneOpravneniePreImport(opr) Then Continue For
                Dim opr2 = New Fw.Data.tOpravnenie(oXmlXpo.Uow)
                Dim OpravnenieTyp2 As Fw.Data.tOpravnenieTyp = oXmlXpo.Uow.FindObject(Of Fw.Data.tOpravnenieTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Id"), opr.Typ.Id))
                If OpravnenieTyp2 Is Nothing Then
                    OpravnenieTyp2 = New Fw.Data.tOpravnenieTyp(oXmlXpo.Uow)
                    OpravnenieTyp2.ImportPropertyFrom(DirectCast(opr.Typ, Fw.Data.XPObjectObneDor))
                End If
                opr2.Pristup = opr.Pristup
                opr2.Typ = OpravnenieTyp2
                ' Committing after each permission lets the next lookup by Id find the types
                ' stored so far, so a type seen again is reused rather than duplicated.
                oXmlXpo.Uow.CommitChanges()
            Next
            ' Agenda permissions are not passed through NepovoleneOpravneniePreImport.
            For Each opr As Fw.Data.tOpravnenieAgenda In zdroj.OpravneniaAgenda
                Dim opr2 = New Fw.Data.tOpravnenieAgenda(oXmlXpo.Uow)
                Dim OpravnenieTyp2 As Fw.Data.tOpravnenieAgendaTyp = oXmlXpo.Uow.FindObject(Of Fw.Data.tOpravnenieAgendaTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Id"), opr.Typ.Id))
                If OpravnenieTyp2 Is Nothing Then
                    OpravnenieTyp2 = New Fw.Data.tOpravnenieAgendaTyp(oXmlXpo.Uow)
                    OpravnenieTyp2.ImportPropertyFrom(DirectCast(opr.Typ, Fw.Data.XPObjectObneDor))
                End If

                opr2.Citanie = opr.Citanie
                opr2.Novy = opr.Novy
                opr2.Zmena = opr.Zmena
                opr2.Vymaz = opr.Vymaz
                opr2.Typ = OpravnenieTyp2
                oXmlXpo.Uow.CommitChanges()
            Next
        End Using
        archive.AddFile(xmlsubor, "/")
    End Sub

    ''' <summary> Vytvorí XML s nastaveniami</summary>
    Private Sub ExportNastaveniDoXml(Of T)(zdrojUzivatelBase As Fw.Data.tUzivatelBase, archive As DevExpress.Compression.ZipArchive)
        ' Writes one settings object to a fresh XML file named after the type and adds it at the
        ' ZIP root. When the database has no such object, nothing is written or added, and import
        ' then keeps or creates its own object.
        Dim TypT As Type = GetType(T)
        Dim zdroj As Fw.Data.XPObjectObneDor
        If zdrojUzivatelBase Is Nothing Then
            zdroj = DirectCast(tmpUow.FindObject(TypT, Nothing), Fw.Data.XPObjectObneDor)
        Else
            zdroj = DirectCast(zdrojUzivatelBase.Uow.FindObject(TypT, CriteriaOperator.Parse("Uzivatel.Oid=?", zdrojUzivatelBase.Oid)), Fw.Data.XPObjectObneDor)
        End If
        If zdroj Is Nothing Then Return
        Dim xmlsubor As String
        xmlsubor = Me.oAplikaciaData.Cesty.Temp & TypT.Name & ".xml"
        Using oXmlXpo As New XmlXpo(xmlsubor, True)
            ' Passing True to XmlXpo deletes any earlier file, so the store holds exactly this one
            ' copy.
            Dim obj As Fw.Data.XPObjectObneDor = DirectCast(Activator.CreateInstance(TypT, New Object() {oXmlXpo.Uow}), Fw.Data.XPObjectObneDor)
            obj.ImportPropertyFrom(zdroj)
            oXmlXpo.Uow.CommitChanges()
        End Using
        archive.AddFile(xmlsubor, "/")
    End Sub


    ''' <summary>
    ''' Copies settings and favorites directly from one user to another without a ZIP, calling
    ''' ImportNastavenia for each user settings type.
    ''' </summary>
    Public Sub ImportParametrovUzivatela(zdroj As Fw.Data.tUzivatelBase, ciel As Fw.Data.tUzivatelBase)
        Me.ImportNastavenia(Of Fw.Data.tNastaveniaUzivatel)(zdroj, ciel)
        Me.ImportNastavenia(Of Data.tNastaveniaEcoSunUzivatel)(zdroj, ciel)
        Me.ImportNastavenia(Of Data.tNastaveniaOasisUzivatel)(zdroj, ciel)
        Me.ImportNastavenia(Of Data.tNastaveniaShopUzivatel)(zdroj, ciel)
        Me.ImportFavorites(zdroj, ciel)


    End Sub
    ''' <summary>
    ''' Overwrites the target user's favorites file with the source user's file. Nothing happens
    ''' when the source has no file or odkazAplikaciaWin is not set.
    ''' </summary>
    Private Sub ImportFavorites(zdroj As Fw.Data.tUzivatelBase, ciel As Fw.Data.tUzivatelBase)
        If Me.oAplikaciaData.odkazAplikaciaWin IsNot Nothing Then
            Dim SourceFav As String
            SourceFav = Me.oAplikaciaData.odkazAplikaciaWin.FavoritesSubor(zdroj)
            If IO.File.Exists(SourceFav) Then
                Dim DestinationFav As String
                DestinationFav = Me.oAplikaciaData.odkazAplikaciaWin.FavoritesSubor(ciel)
                IO.File.Copy(SourceFav, DestinationFav, True)
            End If
        End If
    End Sub
End Class
