' Imports tasks from an Outlook PST file as case records (tPripad), one record per task item.
' ImportujNosice asks for the file, opens it through a Redemption RDOSession and walks
' IPM_SUBTREE: each first-level folder name is read as hs, each second-level folder name picks one
' of three import branches, and the third-level folders hold the task items. The branches share
' the uow field, so every lookup, new record and commit happens inside the one unit of work that
' ImportujNosice creates and disposes. Problems such as users or categories that are not found do
' not stop the import; they are appended as text to the record's PopisZavady.
Option Compare Text
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports Redemption
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.Text
Imports ObneDor.Fw.Win
Imports System.IO

Namespace Global.ObneDor.EcoSun.Win
Public Class AldeRixImportNosicovPST
  Public oAplikaciaWin As AplikaciaWin
  Dim oAplikaciaData As AplikaciaData
  ''' <summary>
  ''' Created in ImportujNosice and disposed at its end; every other method queries or creates
  ''' objects through it, so they can only run between those two points.
  ''' </summary>
  Dim uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
  Dim Session As RDOSession
  ''' <summary>
  ''' Never placed on a form; DajPoznamka only uses it to turn plain text into RTF.
  ''' </summary>
  Dim RtfControl As New RichTextBox

  Public Sub New(laplikcaiawin As AplikaciaWin)
    oAplikaciaWin = laplikcaiawin
    oAplikaciaData = laplikcaiawin.AplikaciaData
  End Sub
 
  ''' <summary>
  ''' Runs the whole import: file dialog, existence check, opening the PST, folder walk and cleanup.
  ''' </summary>
  Public Sub ImportujNosice()
    Dim vybr As New AldeRixVyberPST

    If vybr.ShowDialog = Windows.Forms.DialogResult.OK Then
      ' Exits before any session or unit of work is created, so nothing needs cleaning up on this
      ' path.
      If My.Computer.FileSystem.FileExists(vybr.Subor) = False Then
        Info.Vystraha({String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NeexistujeSubor0, vybr.Subor)})
        Exit Sub
      End If

      ' Cakaj is switched on here and off after the walk; each saved item updates its text with
      ' the item subject.
      Info.Cakaj(True, "Prebieha import nosičov z PST")

      Session = RedemptionLoader.new_RDOSession
      Session.LogonPstStore(vybr.Subor, 1, "Nosiče")

      uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
      Dim hs As String = ""
      Dim typ As String = ""
      Dim login As String = ""
      ' The hs and typ variables hold the current folder names for the branch calls.
      Dim oFolderyHS As Redemption.RDOFolder = Session.GetFolderFromPath("IPM_SUBTREE")
      For Each oFolderHS As Redemption.IRDOFolder In oFolderyHS.Folders
        hs = oFolderHS.Name
        For Each oFolderTyp As Redemption.IRDOFolder In oFolderHS.Folders
          Dim vTyp As eTypPST
          typ = oFolderTyp.Name
          ' Classification is by substring of the folder name, not by an exact name; see
          ' DajTypPST.
          vTyp = DajTypPST(typ)
           
          If vTyp = eTypPST.Anomálie Then
             ImportAnomalii(hs, typ, oFolderTyp)
          ElseIf vTyp = eTypPST.Externé Then
            ImportExternych(hs, typ, oFolderTyp)
          Else
            ImportOstatnych(hs, typ, oFolderTyp)
          End If
        Next
      Next

      uow.Dispose()
      Info.Cakaj(False, "Pracujem")
    End If
  End Sub
#Region "Import nosicov"

  Private Enum eTypPST
    Anomálie
    Externé
    Ostatné
  End Enum

  ''' <summary>
  ''' Upper-cases the name and checks ANOM before EXTERN, so "Externé anomálie" counts as Anomálie;
  ''' any other name falls to Ostatné.
  ''' </summary>
  Private Shared Function DajTypPST(typ As String) As eTypPST
    If typ.ToUpper.Contains("ANOM") Then
      Return eTypPST.Anomálie
    ElseIf typ.ToUpper.Contains("EXTERN") Then
      Return eTypPST.Externé
    Else
      Return eTypPST.Ostatné
    End If
  End Function

  ''' <summary>
  ''' The type folder's name must equal a category Nazov; if none matches, the whole folder is
  ''' skipped after DajTypNosicaPodlaNazvu has shown its message. Each subfolder name is taken as
  ''' the login of the responsible user, and items get an empty subcategory name.
  ''' </summary>
  Private Sub ImportOstatnych(hs As String, typ As String, oFldrTyp As IRDOFolder)
    Dim oTyp As tKategoriaPripadu = Me.DajTypNosicaPodlaNazvu(typ)
    If oTyp Is Nothing Then
      Exit Sub
    End If
    For Each oFldr As Redemption.IRDOFolder In oFldrTyp.Folders
      Dim login As String = oFldr.Name

      For Each exchNosic As Redemption.RDOTaskItem In oFldr.Items
        UlozNosicOstatne(exchNosic, hs, oTyp, "", login)
      Next
    Next
  End Sub

  ''' <summary>
  ''' There is no Nothing check on the category here: if the folder name matches none, items are
  ''' still saved with Kategoria and PodKategoria Nothing, and LogujZavady records the missing
  ''' subcategory. Subfolder names are subcategory names.
  ''' </summary>
  Private Sub ImportExternych(hs As String, typ As String, oFldrTyp As IRDOFolder)
    Dim oTyp As tKategoriaPripadu = Me.DajTypNosicaPodlaNazvu(typ)

    For Each oFldr As Redemption.IRDOFolder In oFldrTyp.Folders
      Dim kategoria As String = oFldr.Name
      For Each exchNosic As Redemption.RDOTaskItem In oFldr.Items
        UlozNosicAE(exchNosic, hs, oTyp, kategoria)
      Next
    Next
  End Sub

  ''' <summary>
  ''' The category is looked up by code "A" rather than by folder name; each subfolder name is used
  ''' as the subcategory name.
  ''' </summary>
  Private Sub ImportAnomalii(hs As String, typ As String, oFldrTyp As IRDOFolder)
    Dim oTyp As tKategoriaPripadu = Me.DajTypNosica("A")
    If oTyp Is Nothing Then
      Exit Sub
    End If
    For Each oFldr As Redemption.IRDOFolder In oFldrTyp.Folders
      Dim kategoria As String = oFldr.Name
      For Each exchNosic As Redemption.RDOTaskItem In oFldr.Items
        UlozNosicAE(exchNosic, hs, oTyp, kategoria)
      Next
    Next
  End Sub


  ''' <summary>
  ''' Builds and commits one record for an item of the anomaly or external branches. Kategoria must
  ''' be set before PodKategoria because the subcategory lookup filters by it, and Vytvoril before
  ''' VlastnikZaznamu.
  ''' </summary>
  Private Sub UlozNosicAE(exchNosic As Redemption.RDOTaskItem, hs As String, typ As tKategoriaPripadu, kategoria As String)
    Info.Cakaj(True, "Prebieha import nosičov z PST - " & exchNosic.Subject)

    Dim nosic As New ObneDor.EcoSun.Data.tPripad(uow)
    nosic.WriteLog = False
    nosic.Typ = Data.eTypPripadu.Interny
    nosic.Kategoria = typ
    nosic.PodKategoria = Me.DajKategoriuNosicaAE(nosic.Kategoria, kategoria, nosic)
    ' Unlike UlozNosicOstatne, the HS is parsed from the subject here.
    nosic.HS = DajHSzPredmetu(exchNosic)
    ' Stores the Oids of every category entry that is an HS number as one comma-joined string.
    nosic.SetMemberValue("DalsieHsOid", DajDalsieHS(exchNosic))
    nosic.Datum = exchNosic.StartDate
    nosic.Termin = exchNosic.DueDate
    nosic.Popis = exchNosic.Subject.Trim
    ' The creator is always the user whose login is "Import", not the item's owner.
    nosic.Vytvoril = DajUzivatela("Import", nosic)
    PridelZodpovednychAPodkategorieAE(exchNosic, nosic)
    nosic.Poznamka = DajPoznamka(exchNosic)
    If nosic.Vytvoril IsNot Nothing Then
      nosic.VlastnikZaznamu = nosic.Vytvoril.Oid
    End If
    nosic.Dokoncene = exchNosic.Complete
    nosic.Stav = Nothing
    PridajPrilohuMsg(nosic, exchNosic)
    LogujZavady(nosic, kategoria)

    If nosic.HS Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NeimportovaneHSNezisteneAleboSaNenasloVCiselniku0, vbNewLine)
    End If
    ' Committing per item keeps items already saved if a later one fails.
    uow.CommitChanges()
  End Sub

  ''' <summary>
  ''' Same as UlozNosicAE except that no HS is taken from the subject, Popis is not trimmed, and
  ''' Zodpovedny comes from the subfolder login. The subcategory name passed in is empty, so
  ''' PodKategoria is found only if an empty-named subcategory exists; otherwise notes are added.
  ''' </summary>
  Private Sub UlozNosicOstatne(exchNosic As Redemption.RDOTaskItem, hs As String, typ As tKategoriaPripadu, kategoria As String, login As String)
    Dim nosic As New ObneDor.EcoSun.Data.tPripad(uow)
    Info.Cakaj(True, "Prebieha import nosičov z PST - " & exchNosic.Subject)

    nosic.WriteLog = False
    nosic.Typ = Data.eTypPripadu.Interny
    nosic.Kategoria = typ
    nosic.PodKategoria = Me.DajKategoriuNosicaAE(nosic.Kategoria, kategoria, nosic)
    nosic.SetMemberValue("DalsieHsOid", DajDalsieHS(exchNosic))
    nosic.Datum = exchNosic.StartDate
    nosic.Termin = exchNosic.DueDate
    nosic.Popis = exchNosic.Subject
    nosic.Vytvoril = DajUzivatela("Import", nosic)
    nosic.Zodpovedny = DajUzivatela(login, nosic)
    PridelZodpovednychAPodkategorieOst(exchNosic, nosic)
    nosic.Poznamka = DajPoznamka(exchNosic)
    If nosic.Vytvoril IsNot Nothing Then
      nosic.VlastnikZaznamu = nosic.Vytvoril.Oid
    End If
    nosic.Dokoncene = exchNosic.Complete
    nosic.Stav = Nothing
    PridajPrilohuMsg(nosic, exchNosic)
    LogujZavady(nosic, kategoria)

    uow.CommitChanges()
  End Sub
  ''' <summary>
  ''' Splits the subject on "-" and then "_" and tries each six-character token as an HS, keeping
  ''' the first match. Example: "HS1234_Oprava-abc" gives tokens "HS1234", "Oprava", "abc"; only
  ''' "HS1234" has six characters, and DajHS looks up "1234". No note is written here because DajHS
  ''' gets no record.
  ''' </summary>
  Private Function DajHSzPredmetu(exchNosic As Redemption.RDOTaskItem) As tHS
    Dim oHs As tHS = Nothing
    Dim hss As New List(Of String)
    Dim casti As String() = exchNosic.Subject.Split("-")
    If casti.Count < 1 Then
      Return Nothing
    End If

    For Each casx In casti
      Dim c As String() = casx.Split("_")
      For Each hx In c
        hss.Add(hx)
      Next
    Next

    For Each hx In hss
      If hx.Length = 6 Then
        oHs = DajHS(hx)
      End If
      If oHs IsNot Nothing Then
        Exit For
      End If
    Next

    Return oHs
  End Function
  Private Function DajKategoriuNosicaOst(kategoria As tKategoriaPripadu, exchNosic As Redemption.RDOTaskItem, nosic As tPripad) As tPodKategoriaPripadu
    Dim oSubTyp As tPodKategoriaPripadu = Nothing
    If exchNosic.Categories Is Nothing Then
      Return Nothing
    End If
    If kategoria Is Nothing Then
      Return Nothing
    End If

    For Each s As Char In exchNosic.Categories
      Dim scat As String = s
      If scat.ToLower.Contains("príznak") Or scat.ToLower.Contains("priznak") Then
        Dim x As tPodKategoriaPripadu = uow.Query(Of tPodKategoriaPripadu).Where(Function(h) h.Kategoria Is kategoria And h.Nazov.ToLower = scat).FirstOrDefault
        oSubTyp = x
        If oSubTyp Is Nothing Then
          nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NenajdenaPodkategoria01, scat, vbNewLine)
        End If
        Exit For
      End If
    Next
    Return oSubTyp
  End Function

  ''' <summary>
  ''' Reads the ";"-separated categories: entries equal to an HS number are skipped, since
  ''' DajDalsieHS handles them. Entries containing "zodpovedn" or "pridelen" name a user, and every
  ''' other entry becomes a subcategory Oid. Example: "zodpovedný u1;pridelený u2;Urgent" sets
  ''' Zodpovedny to u1, DalsiZodpovedni to u2's Oid, and PodKategorieOid to the Oid for "Urgent".
  ''' </summary>
  Private Sub PridelZodpovednychAPodkategorieAE(exchNosic As Redemption.RDOTaskItem, nosic As tPripad)
    If exchNosic.Categories Is Nothing Then
      Exit Sub
    End If

    Dim dalsiuh As String = ""
    Dim podkat As String = ""
    Dim prvyzodpovedny As Boolean = True

    For Each s As String In exchNosic.Categories.Split(";")
      Dim scat As String = s

      Dim jeHs As Boolean = uow.Query(Of tHS).Where(Function(h) h.Cislo = scat).Select(Of Guid)(Function(h) h.Oid).Any
      If Not jeHs Then
        Dim prid As Boolean = scat.ToLower.Contains("zodpovedn")
        Dim pren As Boolean = scat.ToLower.Contains("pridelen")
        If prid Or pren Then
          Dim luser As tUzivatel = DajUzivatelaZKategorie(scat, nosic)
          ' Only the first "zodpovedn" entry sets Zodpovedny, even when its user was not found;
          ' later ones are treated as additional users.
          If prvyzodpovedny And scat.ToLower.Contains("zodpovedn") Then
            nosic.Zodpovedny = luser
            prvyzodpovedny = False
          Else
            If luser IsNot Nothing Then
              dalsiuh &= luser.Oid.ToString & ","
            End If
          End If
        Else
          Dim idkat As Guid = DajMultiKategoriu(scat)
          podkat &= idkat.ToString & ","
        End If
      End If

    Next

    ' Drops the trailing comma, so "g1,g2," becomes "g1,g2", and an empty string stays empty.
    dalsiuh = dalsiuh.TrimEnd(",")
    podkat = podkat.TrimEnd(",")

    ' Both fields are overwritten even when empty; they stay untouched only on the early exit for
    ' missing categories.
    nosic.DalsiZodpovedni = dalsiuh
    nosic.PodKategorieOid = podkat
  End Sub


  ''' <summary>
  ''' Same parsing as the AE variant, but no entry sets Zodpovedny. An entry that equals a login,
  ''' compared case-insensitively, is added directly as an additional user before any keyword test.
  ''' </summary>
  Private Sub PridelZodpovednychAPodkategorieOst(exchNosic As Redemption.RDOTaskItem, nosic As tPripad)
    If exchNosic.Categories Is Nothing Then
      Exit Sub
    End If

    Dim dalsiuh As String = ""
    Dim podkat As String = ""

    For Each s As String In exchNosic.Categories.Split(";")
      Dim scat As String = s
      Dim jeHs As Boolean = uow.Query(Of tHS).Where(Function(h) h.Cislo = scat).Select(Of Guid)(Function(h) h.Oid).Any
      If jeHs Then
        Continue For
      End If

      Dim prid As Boolean = scat.ToLower.Contains("zodpovedn")
      Dim pren As Boolean = scat.ToLower.Contains("pridelen")

      Dim luser As tUzivatel = uow.Query(Of tUzivatel).Where(Function(h) h.LoginMeno.ToLower = scat.ToLower).FirstOrDefault
      If luser IsNot Nothing Then ' V kategórií je priamo login
        dalsiuh &= luser.Oid.ToString & ","
        Continue For
      End If

      If prid Or pren Then
        luser = DajUzivatelaZKategorie(scat, nosic)

        If luser IsNot Nothing Then
          dalsiuh &= luser.Oid.ToString & ","
        End If
      Else
        Dim idkat As Guid = DajMultiKategoriu(scat)
        podkat &= idkat.ToString & ","
      End If

    Next

    dalsiuh = dalsiuh.TrimEnd(",")
    podkat = podkat.TrimEnd(",")

    nosic.DalsiZodpovedni = dalsiuh
    nosic.PodKategorieOid = podkat
  End Sub

  ''' <summary>
  ''' Finds a tTypPravo by name, ignoring case. When the lookup yields no Oid, it creates one in uow
  ''' with a new Guid; that object is saved by the caller's next CommitChanges.
  ''' </summary>
  Private Function DajMultiKategoriu(kat As String) As Guid
    Dim Kat1 As String = kat
    Dim idkat As Guid = uow.Query(Of tTypPravo).Where(Function(h) h.Nazov.ToLower = Kat1.ToLower).Select(Of Guid)(Function(h) h.Oid).FirstOrDefault
    If idkat.IsEmpty Then
      Dim typ As New tTypPravo(uow)
      idkat = Guid.NewGuid
      typ.Oid = idkat
      typ.Nazov = Kat1
    End If
    Return idkat
  End Function

  ''' <summary>
  ''' Removes each space-separated word that contains a keyword and uses the rest as the login. For
  ''' example, "Zodpovedný u1" becomes "u1", while "Pridelené pre u1" becomes "pre u1" and will
  ''' likely not match.
  ''' </summary>
  Private Function DajUzivatelaZKategorie(kat As String, nosic As tPripad) As tUzivatel
    Dim bbb As String() = kat.Split(" ")
    Dim sb As New StringBuilder

    For Each s As String In bbb
      If Not s.ToLower.Contains("zodpovedn") And Not s.ToLower.Contains("pridelen") Then
        sb.Append(s & " ")
      End If
    Next
    Dim kat1 As String = sb.ToString.Trim

    Dim luser As tUzivatel = uow.Query(Of tUzivatel).Where(Function(h) h.LoginMeno.ToLower = kat1.ToLower).FirstOrDefault
    If luser Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NenajdenyPouzivatel01, kat1, vbNewLine)
    End If
    Return luser
  End Function

  ''' <summary>
  ''' Lists each category on its own line as RTF; with no categories it still returns the RTF of
  ''' empty text, not an empty string.
  ''' </summary>
  Private Function DajPoznamka(exchNosic As Redemption.RDOTaskItem) As String
    Dim s As String = ""

    If exchNosic.Categories Is Nothing Then
      RtfControl.Text = s
      Return RtfControl.Rtf
    End If

    For Each kat As String In exchNosic.Categories.Split(";")
      s &= kat & vbNewLine
    Next
    RtfControl.Text = s
    Return RtfControl.Rtf
  End Function
  ''' <summary>
  ''' Example: "1234;zodpovedný u1" gives the Oid of HS "1234" if it exists; entries that do not
  ''' match are skipped.
  ''' </summary>
  Private Function DajDalsieHS(exchNosic As Redemption.RDOTaskItem) As String
    If exchNosic.Categories Is Nothing Then
      Return ""
    End If
    Dim s As String = ""
    For Each kat As String In exchNosic.Categories.Split(";")
      Dim kak As String = kat
      Dim idkat As Guid = uow.Query(Of tHS).Where(Function(h) h.Cislo = kak).Select(Of Guid)(Function(h) h.Oid).FirstOrDefault
      If Not idkat.IsEmpty Then
        s &= idkat.ToString & ","
      End If
    Next
    s = s.TrimEnd(",")
    Return s
  End Function
  Private Function DajVytvoril(exchNosic As Redemption.RDOTaskItem, nosic As tPripad) As tUzivatel
    Dim owner As String = exchNosic.Owner.Trim
    Dim vytv As tUzivatel = uow.Query(Of tUzivatel).Where(Function(h) h.LoginMeno = owner).FirstOrDefault
    If vytv Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NenajdenyPouzivatel01, owner, vbNewLine)
    End If

    Return vytv
  End Function

  ''' <summary>
  ''' Compares the login as given, without lowering it, unlike the category-based lookups; a user
  ''' that is not found is noted on the record.
  ''' </summary>
  Private Function DajUzivatela(login As String, nosic As tPripad) As tUzivatel
    Dim luser As tUzivatel = uow.Query(Of tUzivatel).Where(Function(h) h.LoginMeno = login).FirstOrDefault
    If luser Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NenajdenyPouzivatel01, login, vbNewLine)
    End If
    Return luser
  End Function

  Private Function DajPopis(exchNosic As Redemption.RDOTaskItem) As String
    Dim cisla = exchNosic.Subject.Split("_")
    If cisla.Count < 2 Then
      Return exchNosic.Subject
    Else
      Dim popis As String = cisla(1).Trim
      Return popis
    End If
  End Function

  Private Function DajCislo(exchNosic As Redemption.RDOTaskItem) As String
    Dim cisla = exchNosic.Subject.Split("_")

    If cisla.Count < 1 Then
      Return ""
    Else
      Dim cislo As String = cisla(0).Trim
      Return cislo
    End If
  End Function

  ''' <summary>
  ''' Matches the trimmed, lower-cased name within the given category; the note quotes the name as
  ''' it was passed in.
  ''' </summary>
  Private Function DajKategoriuNosicaAE(kategoria As tKategoriaPripadu, podkategoria As String, nosic As tPripad) As tPodKategoriaPripadu
    If kategoria Is Nothing Then
      Return Nothing
    End If

    Dim PodKat1 As String = podkategoria.ToLower.Trim
    Dim oSubTyp As tPodKategoriaPripadu = uow.Query(Of tPodKategoriaPripadu).Where(Function(h) h.Kategoria Is kategoria And h.Nazov.ToLower = PodKat1).FirstOrDefault
    If oSubTyp Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NenajdenyStavRiesenia01, podkategoria, vbNewLine)
    End If
    Return oSubTyp
  End Function
  ''' <summary>
  ''' Matches Kod ignoring case; nothing is noted when no category is found.
  ''' </summary>
  Private Function DajTypNosica(ptyp As String) As tKategoriaPripadu
    Dim Typ2 As String = ptyp
    Dim typ As tKategoriaPripadu = uow.Query(Of tKategoriaPripadu).Where(Function(h) h.Kod.ToUpper = Typ2.ToUpper).FirstOrDefault
    Return typ
  End Function
  ''' <summary>
  ''' Needs an exact Nazov match; on failure it shows Info.Zakaz and returns Nothing.
  ''' </summary>
  Private Function DajTypNosicaPodlaNazvu(ptyp As String) As tKategoriaPripadu
    Dim Typ2 As String = ptyp
    Dim typ As tKategoriaPripadu = uow.Query(Of tKategoriaPripadu).Where(Function(h) h.Nazov = Typ2).FirstOrDefault
    If typ Is Nothing Then
      Info.Zakaz({"Neexistujúci typ nosiča " & Typ2})
    End If
    Return typ
  End Function
  ''' <summary>
  ''' Upper-cases the value, removes every "HS" and trims, so "hs1234" looks up "1234". A note is
  ''' added only when a record is passed in.
  ''' </summary>
  Private Function DajHS(phs As String, Optional nosic As tPripad = Nothing) As tHS
    Dim Hs2 As String = phs.ToUpper.Replace("HS", "").Trim
    Dim hs As tHS = uow.Query(Of tHS).Where(Function(h) h.Cislo = Hs2).FirstOrDefault
    If hs Is Nothing And nosic IsNot Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NenajdeneHS01, Hs2, vbNewLine)
    End If
    Return hs
  End Function

  ''' <summary>
  ''' Saves the item as a .msg file in the temp folder, named after the subject made safe for a file
  ''' name. An existing file is deleted first, and the file is then attached to the record.
  ''' </summary>
  Private Sub PridajPrilohuMsg(nosic As tPripad, exchNosic As Redemption.RDOTaskItem)
    Dim temp As String = Retazce.KorektnyNazovSuboru(exchNosic.Subject.Trim)
    Dim Subor As FileInfo = New FileInfo(oAplikaciaData.Cesty.Temp & temp & ".msg")
    If Subor.Exists = True Then Subor.Delete()
    exchNosic.SaveAs(Subor.FullName)

    Dim Priloha As tPriloha = New tPriloha(uow)
    ObneDor.Fw.Win.PridajPrilohu.NaplnPrilohuZoSuboru(Subor.FullName, exchNosic.Subject.Trim, exchNosic.CreationTime, False, Priloha, Subor, uow.AplikaciaDataSelneRix, False, False)
    nosic.Prilohy.Add(Priloha)
  End Sub

  ''' <summary>
  ''' Adds one note for each missing field among Zodpovedny, Vytvoril and PodKategoria; it runs
  ''' after all assignments so it sees their final values.
  ''' </summary>
  Private Sub LogujZavady(nosic As tPripad, kat As String)
    If nosic.Zodpovedny Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NeimportovanyZodpovednyNezistenyAleboNenasielSaPouzivatel0, vbNewLine)
    End If
    If nosic.Vytvoril Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NeimportovanyVytvorilNeexistujePouzivatelImport0, vbNewLine)
    End If
    If nosic.PodKategoria Is Nothing Then
      nosic.PopisZavady &= String.Format(My.Resources.Pro_AldeRixImportNosicovPST_NeimportovanaKategoriaNeexistujeZaaznam01, kat, vbNewLine)
    End If
  End Sub
#End Region

End Class
End Namespace
