' Produces payment reminders for balance records, sending them by e-mail or saving them as RTF
' files. `Spustit` loads balances into the object's single unit of work and opens a dialog that
' receives this object. Processing continues only if `ZoznamVysledok` holds outputs after the
' dialog returns OK; `Typ`, `FormaVystupu`, the templates and `Adresar` are read from this object
' during processing. `SpracovatVsetky` walks each output, merges its RTF body through
' `MailyMerge`, then mails or saves it while showing a progress list. A record event is written
' per reminder line only on success, and saved files can be opened at the end.
Imports System
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports System.IO


Public Class SaldoUpomienky

  Public ReadOnly ParentFilter As CriteriaOperator
  Public ReadOnly OrganizaciaFilter As CriteriaOperator
  Public ReadOnly ParentForm As Form
  Public ReadOnly AppWin As AplikaciaWinEcoSun
  Public ReadOnly AppData As AplikaciaDataEcosun
  ''' <summary>
  ''' Shared by loading, merging and event logging; every event commit goes through this one unit of
  ''' work.
  ''' </summary>
  Public ReadOnly Uow As UnitOfWorkEcoSun
  Public Zoznam As XPCollectionSun(Of tSaldo)
  Public ZoznamVysledok As XPCollectionSun(Of tVystupUpomienka)
  Public Typ As eTypUpomienky
  Public FormaVystupu As eFormaVystupu
  Public SablonaRTF As String
  Public SablonaRTFDetail As String
  Public Adresar As DirectoryInfo


  Public Sub New(pAppWin As AplikaciaWinEcoSun, pParentForm As Form, pParentFilter As CriteriaOperator, pOrganizaciaFilter As CriteriaOperator)

    AppWin = pAppWin
    AppData = pAppWin.AplikaciaDataEcoSun
    ParentForm = pParentForm
    ParentFilter = pParentFilter
    OrganizaciaFilter = pOrganizaciaFilter
    Uow = New UnitOfWorkEcoSun(AppData)

  End Sub

  Public Sub Spustit()

    Zoznam = New XPCollectionSun(Of tSaldo)(Uow)

    Dim lForm As New SaldoUpomienkyForm(Me)
    ' Cancelling the dialog ends the run with nothing sent, saved or logged.
    If lForm.ShowDialog <> DialogResult.OK Then Exit Sub

    If ZoznamVysledok Is Nothing Then Exit Sub
    If ZoznamVysledok.Count = 0 Then Exit Sub

    SpracovatVsetky()

  End Sub

  ''' <summary>
  ''' Maps a reminder type to its record-event type; a value not listed yields 0.
  ''' </summary>
  Public Function VratTypUdalostiDokladu(pTyp As eTypUpomienky) As eUdalostZaznamuTyp

    Dim lTyp As eUdalostZaznamuTyp = 0

    Select Case pTyp
      Case eTypUpomienky.Prvá
        lTyp = eUdalostZaznamuTyp.UpomienkaPrvá
      Case eTypUpomienky.Druhá
        lTyp = eUdalostZaznamuTyp.UpomienkaDruhá
      Case eTypUpomienky.PokusZmier
        lTyp = eUdalostZaznamuTyp.UpomienkaPokusZmier
      Case eTypUpomienky.Právnik
        lTyp = eUdalostZaznamuTyp.UpomienkaPrávnik
    End Select

    Return lTyp

  End Function

  ''' <summary>
  ''' Reverse of `VratTypUdalostiDokladu`; an unlisted event type yields 0.
  ''' </summary>
  Public Function VratTypUpomienky(pTyp As eUdalostZaznamuTyp) As eTypUpomienky

    Dim lTyp As eTypUpomienky = 0

    Select Case pTyp
      Case eUdalostZaznamuTyp.UpomienkaPrvá
        lTyp = eTypUpomienky.Prvá
      Case eUdalostZaznamuTyp.UpomienkaDruhá
        lTyp = eTypUpomienky.Druhá
      Case eUdalostZaznamuTyp.UpomienkaPokusZmier
        lTyp = eTypUpomienky.PokusZmier
      Case eUdalostZaznamuTyp.UpomienkaPrávnik
        lTyp = eTypUpomienky.Právnik
    End Select

    Return lTyp

  End Function

  ''' <summary>
  ''' `Case Else` makes any unlisted type fall back to the first-reminder name.
  ''' </summary>
  Public Function VratSablonaNazov(pTyp As eTypUpomienky) As String

    Select Case pTyp
      Case eTypUpomienky.Druhá
        Return "Druhá upomienka"
      Case eTypUpomienky.PokusZmier
        Return "Pokus o zmier"
      Case eTypUpomienky.Právnik
        Return "Právnik"
      Case Else
        Return "Prvá upomienka"
    End Select

  End Function

  Public Function VratSablonaSuborNazov(pTyp As eTypUpomienky) As String

    Select Case pTyp
      Case eTypUpomienky.Druhá
        Return "MailyMerge_SaldoUpomienkaDruha"
      Case eTypUpomienky.PokusZmier
        Return "MailyMerge_SaldoUpomienkaPokusZmier"
      Case eTypUpomienky.Právnik
        Return "MailyMerge_SaldoUpomienkaPravnik"
      Case Else
        Return "MailyMerge_SaldoUpomienkaPrva"
    End Select

  End Function


  ''' <summary>
  ''' Gives `&lt;template dir&gt;\&lt;base name&gt;.rtf`, for example
  ''' `MailyMerge_SaldoUpomienkaDruha.rtf` for the second reminder.
  ''' </summary>
  Public Function VratSablonaOriginalCesta(pTyp As eTypUpomienky) As FileInfo

    Dim lSablona As String = String.Format("{0}.rtf", VratSablonaSuborNazov(pTyp))
    Dim lPath As String = AppData.Cesty.DefaultDir(Cesty.eTypDefault.FormNewEc_DefaultDir, EnumDefDir.Sablon)
    Return New FileInfo(System.IO.Path.Combine(lPath, lSablona))

  End Function

  ''' <summary>
  ''' Same folder and base name with a `_v` suffix, for example
  ''' `MailyMerge_SaldoUpomienkaPrva_v.rtf`.
  ''' </summary>
  Public Function VratSablonaVlastnaCesta(pTyp As eTypUpomienky) As FileInfo

    Dim lSablona As String = String.Format("{0}_v.rtf", VratSablonaSuborNazov(pTyp))
    Dim lPath As String = AppData.Cesty.DefaultDir(Cesty.eTypDefault.FormNewEc_DefaultDir, EnumDefDir.Sablon)
    Return New FileInfo(System.IO.Path.Combine(lPath, lSablona))

  End Function

  ''' <summary>
  ''' Writes one event per reminder line, keyed by the balance `Oid` and its runtime type name, then
  ''' commits all of them in a single call.
  ''' </summary>
  Private Sub UdalostDokladuUlozit(pVystup As tVystupUpomienka, pFormaVystupu As eFormaVystupu)


    For Each lRiadok As tVystupRiadokUpomienka In pVystup.Norritec

      Dim lUdalost As New tUdalostZaznam(Uow) With
      {
        .Typ = VratTypUdalostiDokladu(Typ),
        .Udalost = Nothing,
        .Datum = Now,
        .Uzivatel = AppData.AktualnyUzivatelFromUnit(Uow),
        .DokladOid = lRiadok.Saldo.Oid,
        .Tabulka = lRiadok.Saldo.GetType.ToString,
        .RokZdroja = AppData.ROT.AppRok.Rok
      }

      ' For any other output form, `Udalost` stays `Nothing`.
      Select Case pFormaVystupu
        Case eFormaVystupu.Mail
          lUdalost.Udalost = eUdalostZaznamu.Mail
        Case eFormaVystupu.Subor
          lUdalost.Udalost = eUdalostZaznamu.Dokument
      End Select

    Next

    Uow.CommitChanges()

  End Sub

  ''' <summary>
  ''' Processes every output in order: it reports progress, mails or saves each one, then logs
  ''' events only for successes and collects the saved files.
  ''' </summary>
  Private Sub SpracovatVsetky()

    Dim lPoradie As Integer
    Dim lPocet As Integer
    Dim lChyba As String
    Dim lBezChyby As Boolean
    Dim lSubor As FileInfo
    Dim lSubory As New List(Of FileInfo)

    lPocet = ZoznamVysledok.Count

    ' Opens the progress list with the title and caption shown; the upper bound is then driven by
    ' `lPocet` in `ListProgress`.
    Info.ListInicializacia("Spracovanie upomienok", "Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
    Info.OknoList.StartPosition = FormStartPosition.CenterScreen
    Info.OknoList.ShowInTaskbar = True
    Info.ListShow()
    ' Lets the list window paint before the long loop starts.
    Application.DoEvents()

    For Each lVystup As tVystupUpomienka In ZoznamVysledok

      lPoradie += 1
      lChyba = String.Empty
      Info.ListProgress(lPoradie, 0, lPocet)
      Info.ListRiadokPridat(DXErrorProvider.ErrorType.Information, lVystup.Organizacia.Nazov, String.Empty)
      Info.ListRiadokPridatVysledok("Spracovanie")
      Application.DoEvents()

      Select Case FormaVystupu
        Case eFormaVystupu.Mail
          lBezChyby = Odoslat(lVystup, lChyba)
        Case eFormaVystupu.Subor
          ' Reset each pass, so a failed save cannot re-add the previous organization's file.
          lSubor = Nothing
          lBezChyby = Ulozit(lVystup, lChyba, lSubor)
          If Not lSubor Is Nothing Then lSubory.Add(lSubor)
      End Select

      ' A failure leaves no event record, so that balance shows no reminder sent.
      If lBezChyby Then
        UdalostDokladuUlozit(lVystup, FormaVystupu)
        Info.ListRiadokPridatVysledok("OK")
      Else
        Info.ListRiadokPridatVysledok("Chyba!")
        Info.ListRiadokPridat(DXErrorProvider.ErrorType.Critical, lChyba, String.Empty)
      End If

      Application.DoEvents()

    Next

    ' The list stays open modally after the loop, so the user can read every OK or error line.
    Info.ListShowDialog()

    OtvoritSubory(lSubory)

  End Sub

  ''' <summary>
  ''' Collects e-mail contacts of the organization that are flagged for reminders and pass the
  ''' format check. If there are none, it falls back to the organization's main mail address. It
  ''' returns False with a message when there is no organization, no address or no merged body.
  ''' </summary>
  Private Function Odoslat(pVystup As tVystupUpomienka, ByRef pChyba As String) As Boolean

    Dim lZoznamMailov As String = String.Empty
    pChyba = String.Empty

    If pVystup.Organizacia Is Nothing Then
      pChyba = "Chýba organizácia!"
      Return False
    End If

    For Each lRiadok As tKomunikacneCislo In pVystup.Organizacia.KomunikacnyZoznamAll

      If lRiadok.TypCisla Is Nothing Then Continue For
      If lRiadok.TypCisla.TypID <> Enumy.Kontakt.eTypCislaID.eMail Then Continue For
      If Not lRiadok.MailUpomienky Then Continue For

      Dim lMail As String = lRiadok.Cislo.Trim
      If lMail.IsEmpty Then Continue For
      If Not Retazce.EmailJeSpravny(lMail) Then Continue For

      lZoznamMailov &= String.Format("{0};", lMail)

    Next

    'ak nie je v cislach organizacie prideleny mail, tak skusi mail z main emailu organizacie
    If lZoznamMailov.IsEmpty Then

      If pVystup.Organizacia.Mail IsNot Nothing Then

        Dim lMail As String = pVystup.Organizacia.Mail.Cislo.Trim
        If Not lMail.IsEmpty AndAlso Retazce.EmailJeSpravny(lMail) Then
          lZoznamMailov &= String.Format("{0};", lMail)
        End If

      End If
    End If

    lZoznamMailov = lZoznamMailov.Trim(";"c)

    If lZoznamMailov.IsEmpty Then
      pChyba = "Organizácia nemá zvolený mailový kontakt pre upomienky, alebo má nekorektnú mailovú adresu!"
      Return False
    End If

    Dim lPopisUpomienky As String

    Select Case Typ
      Case eTypUpomienky.Druhá
        lPopisUpomienky = "Druhá upomienka"
      Case eTypUpomienky.PokusZmier
        lPopisUpomienky = "Upomienka - pokus o zmier"
      Case eTypUpomienky.Právnik
        lPopisUpomienky = "Právnik"
      Case Else
        lPopisUpomienky = "Prvá upomienka"
    End Select


    Dim lMaily As String() = lZoznamMailov.Split(";"c)
    Dim lMailyMerge As New MailyMerge()
    Dim lTela As String = lMailyMerge.JedenMasterDetail(AppData, pVystup, pVystup.Norritec, SablonaRTF, SablonaRTFDetail)

    ' An empty merged body is reported as a missing template.
    If lTela.IsEmpty Then
      pChyba = String.Format("Chýba šablóna '{0}'!", SablonaRTF)
      Return False
    End If

    ' The temp file name depends only on the reminder type, so each organization's body overwrites
    ' the previous one.
    Dim lSubor As FileInfo = New FileInfo(System.IO.Path.Combine(AppData.Cesty.Temp, String.Format("{0}.rtf", lPopisUpomienky)))
    Dim lChyba As Boolean

    Try
      My.Computer.FileSystem.WriteAllText(lSubor.FullName, lTela, False)
    Catch ex As Exception
      lChyba = True
    End Try

    Dim lBezChyby As Boolean

    ' If the temp file could not be written, the mail is still sent, just with no attachment.
    If Not lChyba Then
      lBezChyby = MailyEcoSun.Posli(lMaily, String.Empty, String.Empty, lPopisUpomienky, lTela, eMailyFormatTela.FormatRich, eMailySposobOdoslania.AutomatickySkontromPoradiTelaPredSSubory, New FileInfo() {lSubor})
    Else
      lBezChyby = MailyEcoSun.Posli(lMaily, String.Empty, String.Empty, lPopisUpomienky, lTela, eMailyFormatTela.FormatRich, eMailySposobOdoslania.AutomatickySkontromPoradiTelaPredSSubory, New FileInfo() {})
    End If

    If lBezChyby Then
      pChyba = String.Empty
    Else
      pChyba = "Nepodarilo sa odoslať email!"
    End If

    Return lBezChyby

  End Function

  ''' <summary>
  ''' Merges the body and writes it to `Adresar` as `&lt;organization&gt;
  ''' (&lt;description&gt;).rtf`, for example `Alfa (Druhá upomienka).rtf`; an existing file is
  ''' overwritten.
  ''' </summary>
  Private Function Ulozit(pVystup As tVystupUpomienka, ByRef pChyba As String, ByRef pSubor As FileInfo) As Boolean

    pChyba = String.Empty
    Dim lBezChyby As Boolean = True
    pSubor = Nothing

    If pVystup.Organizacia Is Nothing Then
      pChyba = "Chýba organizácia!"
      Return False
    End If

    Dim lPopisUpomienky As String

    Select Case Typ
      Case eTypUpomienky.Druhá
        lPopisUpomienky = "Druhá upomienka"
      Case eTypUpomienky.PokusZmier
        lPopisUpomienky = "Upomienka - pokus o zmier"
      Case eTypUpomienky.Právnik
        lPopisUpomienky = "Právnik"
      Case Else
        lPopisUpomienky = "Prvá upomienka"
    End Select

    Dim lMailyMerge As New MailyMerge()
    Dim lTela As String = lMailyMerge.JedenMasterDetail(AppData, pVystup, pVystup.Norritec, SablonaRTF, SablonaRTFDetail)

    If lTela.IsEmpty Then
      pChyba = String.Format("Chýba šablóna '{0}'!", SablonaRTF)
      Return False
    End If

    Dim lSubor As New System.IO.FileInfo(System.IO.Path.Combine(Adresar.FullName, String.Format("{0} ({1}).rtf", pVystup.Organizacia.Nazov, lPopisUpomienky)))

    Try
      My.Computer.FileSystem.WriteAllText(lSubor.FullName, lTela, False)
    Catch ex As Exception
      lBezChyby = False
    End Try

    If lBezChyby Then
      pChyba = String.Empty
      ' The file is returned only if it exists after the write, so the list of files to open holds
      ' only real files.
      If lSubor.Exists Then pSubor = lSubor
    Else
      pChyba = "Nepodarilo sa uložiť súbor!"
    End If

    Return lBezChyby

  End Function

  ''' <summary>
  ''' Runs only for file output; with more than 10 files, the user must confirm before all of them
  ''' are opened.
  ''' </summary>
  Private Sub OtvoritSubory(pSubory As List(Of FileInfo))

    If FormaVystupu <> eFormaVystupu.Subor Then Exit Sub
    If pSubory.Count = 0 Then Exit Sub

    If pSubory.Count > 10 Then
      If Not Info.Yn(String.Format("Počet uložených upomienok je {0}!", pSubory.Count), "Otvoriť všetky?") Then Exit Sub
    End If

    For Each lSubor As FileInfo In pSubory

      ' Skips a file that was removed after it was saved.
      If Not lSubor.Exists Then Continue For
      Systemove.Spust(lSubor.FullName, ProcessWindowStyle.Normal, False, False, New String() {})

    Next

  End Sub

  ''' <summary>
  ''' The `Description` texts are the display names for the two output forms.
  ''' </summary>
  Public Enum eFormaVystupu As Integer
    <System.ComponentModel.Description("Maily")>
    Mail = 0
    <System.ComponentModel.Description("Súbory")>
    Subor = 1
  End Enum

End Class
