' A dialog for editing a document's parcel details: parcel count, date, one total weight or a list
' of per-parcel weights, dimensions, and optionally the carrier and Calririo courier. The Load
' event finds the document in a fresh unit of work and fills the editors. The change handlers then
' show or hide editors according to the selected carrier and courier. OK writes the values back
' through Ulozit and commits them. The order button does the same save without closing, finds or
' generates the linked order and FA+DL pair, and sends the parcel to the Calririo service set up
' while the courier list was loaded.
Option Compare Text

Imports DevExpress.Xpo
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.Calririo.API.Models
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Globalization


Namespace EcoSun.Win.Fenrevel
Public Class DokladPocetBalikov

  ''' <summary>
  ''' Created in InicializaciaData. Every read, edit and commit in this form goes through this
  ''' single unit of work.
  ''' </summary>
  Private Uow As UnitOfWorkEcoSun
  Private ReadOnly DokladOid As Guid
  ''' <summary>
  ''' Holds a tDokladVE or a tDokladOPF, found by DokladOid. It stays Nothing if neither lookup
  ''' succeeds.
  ''' </summary>
  Private Doklad As tDoklad

  ''' <summary>
  ''' Set once the weight editor has been validated and never reset here. When set, Ulozit marks the
  ''' document's quantities as entered manually.
  ''' </summary>
  Private MenilHmotnost As Boolean

  Private ZobrazDopravuACalririoSluzbu As Boolean = False

  ''' <summary>
  ''' DirectCast throws if the lookup ever holds a value that is not a tDoprava.
  ''' </summary>
  Private ReadOnly Property Doprava As tDoprava
    Get
      If BLookUpEditXpcDoprava.EditValue Is Nothing _
      Then Return Nothing _
      Else Return DirectCast(BLookUpEditXpcDoprava.EditValue, tDoprava)
    End Get
  End Property

  Private ReadOnly Property CalririoKurier As CalririoCourier
    Get
      If BLookUpEditXpcSluzba.EditValue Is Nothing _
      Then Return Nothing _
      Else Return DirectCast(BLookUpEditXpcSluzba.EditValue, CalririoCourier)
    End Get
  End Property

  Private ReadOnly Property ADE As AplikaciaDataEcosun
    Get
      Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
    End Get
  End Property

  Public Sub New(
  pAplikaciaWin As AplikaciaWin,
  pParentForm As Form,
  pDokladOid As Guid,
  Optional ZobrazDopravuACalririoSluzbu As Boolean = False)

    MyBase.New(pAplikaciaWin)

    ' Toto volanie je potrebné pre Windows Form Designer.
    InitializeComponent()

    ' Pridať všetky inicializácie do volania InitializeComponent().
    Icon = pParentForm.Icon

    DokladOid = pDokladOid
    Me.ZobrazDopravuACalririoSluzbu = ZobrazDopravuACalririoSluzbu
  End Sub

  Public Sub New(
  pAplikaciaWin As AplikaciaWin,
  pParentForm As Form,
  pDokladOid As Guid,
  Optional ZobrazDopravuACalririoSluzbu As Boolean = False,
  Optional ByVal PriViacBalikochZadavatHmotnostZaKazdy As Boolean = False,
  Optional ByVal ZobrazCalririoObjednatBtn As Boolean = False,
  Optional VzdyHmotnostiANieHmotnost As Boolean = False)

    ' Chains to the first constructor so the designer setup and the document id are applied before
    ' the three extra flags. Load runs later, so InicializaciaData already sees these flags.
    Me.New(pAplikaciaWin, pParentForm, pDokladOid, ZobrazDopravuACalririoSluzbu)

    Me.PriViacBalikochZadavatHmotnostZaKazdy = PriViacBalikochZadavatHmotnostZaKazdy
    Me.ZobrazCalririoObjednatBtn = ZobrazCalririoObjednatBtn
    Me.VzdyHmotnostiANieHmotnost = VzdyHmotnostiANieHmotnost
  End Sub

  Private Sub DokladPocetBalikov_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Keeps the designer from opening a unit of work or querying data.
    If Systemove.IsDesignMode Then Exit Sub

    InicializaciaData()
  End Sub

  Private Sub InicializaciaData()

    Uow = New UnitOfWorkEcoSun(ADE)

    ' The id may belong to either document type, so the narrower lookup is tried first and the
    ' second lookup runs only if it returns Nothing.
    Doklad = Uow.FindObjectByOid(Of tDokladVE)(DokladOid, False)

    If Doklad Is Nothing Then
      Doklad = Uow.FindObjectByOid(Of tDokladOPF)(DokladOid, False)
    End If

    If Doklad Is Nothing Then
      Info.Zakaz($"Doklad ""{DokladOid}"" nenájdený")
      ' Leaves Doklad as Nothing and skips all editor setup. Ulozit checks for this case again
      ' before writing.
      Exit Sub
    End If

    ' A stored count of 0 or less is shown as 1, so the dialog never proposes zero parcels.
    Me.BSpinEditPocet.EditValue = If(Doklad.PocetBalikov > 0, Doklad.PocetBalikov, 1)
    Me.BDateEditDatum.EditValue = If(ExtensionsDate.IsNotEmpty(Doklad.DatumBalikov), Doklad.DatumBalikov, Now())
    Me.BCalcEditHmotnost.EditValue = Doklad.Hmotnost
    ' In always-list mode with no stored list, the list is prefilled with the single total weight,
    ' for example a weight of 3 gives "3".
    Me.BTextEditHmotnosti.EditValue = If(VzdyHmotnostiANieHmotnost AndAlso ExtensionsString.IsEmpty(Doklad.HmotnostiBalikov), Doklad.Hmotnost.ToString(), Doklad.HmotnostiBalikov)
    Me.BTextEditSirkyBalikov.EditValue = Doklad.SirkyBalikov
    Me.BTextEditVyskyBalikov.EditValue = Doklad.VyskyBalikov
    Me.BTextEditDlzkyBalikov.EditValue = Doklad.DlzkyBalikov

    If ZobrazDopravuACalririoSluzbu Then
      If ADE.Nastavenia.Global.FenrevelModulyIntrastat = False Then
        SpolFun.BindXpoLookup(BLookUpEditXpcDoprava, "Nazov", New XPCollectionSun(Uow, GetType(tDoprava)), Nothing, {"Nazov"}, Nothing, 0)
      Else
        SpolFun.BindXpoLookup(BLookUpEditXpcDoprava, "Nazov", New XPCollectionSun(Uow, GetType(tDoprava)), Nothing, {"Nazov", "Nazov"}, Nothing, 0)
      End If

      ' When the Baz flag is set, the lookup's own HodnotaNacitaj supplies the value instead of
      ' the document's stored carrier.
      If AplikaciaData.SpolocneAppData.Baz Then
        BLookUpEditXpcDoprava.HodnotaNacitaj()
      ElseIf Doklad.Doprava IsNot Nothing Then
        BLookUpEditXpcDoprava.EditValue = Doklad.Doprava
      End If

      ' The courier lookup starts from a bound collection.
      ' NaplnDatasourceCalririoKurierovANastavEditValuePodlaDokladu reuses it only when it is
      ' non-empty, and otherwise replaces it with the list fetched from the service.
      SpolFun.BindXpoLookup(BLookUpEditXpcSluzba, "Nazov", New XPCollectionSun(Uow, GetType(CalririoCourier), False), Nothing, {"Nazov"}, Nothing, 0)

      BLayoutControlItemDoprava.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    Else
      BLayoutControlItemDoprava.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      BLayoutControlItemCalririoSluzba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End If

    If ZobrazCalririoObjednatBtn Then
      layBtnZmenitDopravuNaCalririo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      layBtnCalririoObjednat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      NaplnDatasourceCalririoKurierovANastavEditValuePodlaDokladu()
    Else
      layBtnZmenitDopravuNaCalririo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      layBtnCalririoObjednat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End If

    ' When the current carrier is not Calririo, this hides the order button again, even though
    ' it was shown just above.
    ZmenaDopravy()
  End Sub

  ''' <summary>
  ''' This flag and the two below are set only by the second constructor, after the first
  ''' constructor has run.
  ''' </summary>
  Private PriViacBalikochZadavatHmotnostZaKazdy As Boolean = False
  Private ZobrazCalririoObjednatBtn As Boolean = False

  Private VzdyHmotnostiANieHmotnost As Boolean = False


  ''' <summary>
  ''' Decides which weight editor is shown. Ulozit later chooses what to save by checking whether
  ''' BCalcEditHmotnost is visible. For example, with per-parcel entry enabled, a count of 3 shows
  ''' the semicolon list and a count of 1 shows the single weight.
  ''' </summary>
  Private Sub BSpinEditPocet_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocet.EditValueChanged

    If VzdyHmotnostiANieHmotnost Then
      BLayoutControlItemHmotnost.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      BLayoutControlItemHmotnosti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    Else

      If PriViacBalikochZadavatHmotnostZaKazdy = True Then

        Dim pocet As Integer

        ' Convert.ToInt32 turns a Nothing edit value into 0, which counts as the single-parcel
        ' case.
        pocet = Convert.ToInt32(BSpinEditPocet.EditValue)

        If pocet > 1 Then
          BLayoutControlItemHmotnost.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
          BLayoutControlItemHmotnosti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
          BLayoutControlItemHmotnost.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
          BLayoutControlItemHmotnosti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If
      Else
        BLayoutControlItemHmotnost.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        BLayoutControlItemHmotnosti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End If
    End If

  End Sub

  Private Sub BCalcEditHmotnost_Validated(sender As Object, e As EventArgs) Handles BCalcEditHmotnost.Validated
    Me.MenilHmotnost = True
  End Sub

  Private Sub BLookUpEditXpcDoprava_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcDoprava.EditValueChanged
    ZmenaDopravy()
  End Sub

  Private Sub ZmenaDopravy()
    ' With no carrier selected, the null-conditional comparison gives Nothing, which If treats as
    ' false, so the Else branch hides the Calririo items.
    If Doprava?.Prepravca = ePrepravca.Calririo Then
      BLayoutControlItemCalririoSluzba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      layBtnCalririoObjednat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      ' Starts the asynchronous courier load without waiting for it. The courier list and its
      ' selection are filled in after this method returns.
      NaplnDatasourceCalririoKurierovANastavEditValuePodlaDokladu()
    Else
      BLayoutControlItemCalririoSluzba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      layBtnCalririoObjednat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End If

    NastavViditelnostPrvkovRozmerovBalika()
  End Sub

  Private Sub BLookUpEditXpcSluzba_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcSluzba.EditValueChanged
    NastavViditelnostPrvkovRozmerovBalika()
  End Sub

  ''' <summary>
  ''' With no carrier selected, the dimension fields keep their current visibility. They are made
  ''' visible only for a Calririo carrier whose selected courier type is in
  ''' DopravcoviaPouzivajuciRozmeryBalikaChameleon.
  ''' </summary>
  Private Sub NastavViditelnostPrvkovRozmerovBalika()
    If Me.Doprava IsNot Nothing Then
      Dim povolena As Boolean = False

      If Me.Doprava.Prepravca = ePrepravca.Calririo Then
        If Me.CalririoKurier IsNot Nothing Then
          If CalririoCourier.DopravcoviaPouzivajuciRozmeryBalikaChameleon.Contains(Me.CalririoKurier.Typ) Then
            povolena = True
          End If
        End If
      Else
        If CalririoCourier.DopravcoviaPouzivajuciRozmeryBalikaSun.Contains(Me.Doprava.Prepravca) Then
        End If
      End If

      ' Hidden dimension fields are also skipped by Ulozit, so a carrier that hides them leaves
      ' the stored dimensions unchanged.
      ExtensionsControl.SetVisibility(New DevExpress.XtraLayout.LayoutControlItem() {laySirkyBalikov, layVyskyBalikov, layDlzkyBalikov}, povolena)
    End If
  End Sub

  Private Sub btnZmenitDopravuNaCalririo_Click(sender As Object, e As EventArgs) Handles btnZmenitDopravuNaCalririo.Click

    ' Without a selected carrier there is no name to match, so nothing is switched.
    If Not DataSpolFun.MaHodnotu(BLookUpEditXpcDoprava.EditValue) Then
      Exit Sub
    End If

    Dim vybranaDoprava As tDoprava

    vybranaDoprava = DirectCast(BLookUpEditXpcDoprava.EditValue, tDoprava)

    Dim dopravyCalririo As List(Of tDoprava)
    Dim calririoKurieri As List(Of CalririoCourier)

    dopravyCalririo = DirectCast(BLookUpEditXpcDoprava.Properties.DataSource, XPCollectionSun).Cast(Of tDoprava)().ToList()
    calririoKurieri = DirectCast(BLookUpEditXpcSluzba.Properties.DataSource, XPCollectionSun).Cast(Of CalririoCourier)().ToList()

    ' Contains is not affected by Option Compare Text, hence the ToLower calls. For example, a
    ' selected "GLS" matches a Calririo carrier named "Calririo GLS".
    Dim najdenaDopravaCalririo As tDoprava = dopravyCalririo _
    .Where(Function(x) x.Prepravca = ePrepravca.Calririo AndAlso x.Nazov.ToLower.Contains(vybranaDoprava.Nazov.ToLower())) _
    .FirstOrDefault()

    'ak sa nenajde calririoova doprava, zoberie sa ta s najkratsim nazvom
    If najdenaDopravaCalririo Is Nothing Then
      ' Fallback to the shortest name. For example, between "Calririo" (8 characters) and
      ' "Calririo GLS" (12 characters) it picks "Calririo".
      najdenaDopravaCalririo = dopravyCalririo _
      .Where(Function(x) x.Prepravca = ePrepravca.Calririo) _
      .OrderBy(Function(x) x.Nazov.Length) _
      .FirstOrDefault()
    End If

    If najdenaDopravaCalririo IsNot Nothing Then
      ' Setting EditValue raises EditValueChanged, which runs ZmenaDopravy. That shows the courier
      ' item and may start the courier load.
      BLookUpEditXpcDoprava.EditValue = najdenaDopravaCalririo
    End If

    ' The condition reduces to: the type equals the name, or the courier name equals the name, or
    ' the profile equals the name. Under Option Compare Text the <> on Nazov is already
    ' case-insensitive.
    Dim najdenySluzbaCalririo As CalririoCourier = calririoKurieri _
    .Where(Function(x) Not (x.Typ.ToLower <> vybranaDoprava.Nazov.ToLower AndAlso
                           x.Nazov <> vybranaDoprava.Nazov) OrElse
                           x.Profil.ToLower = vybranaDoprava.Nazov.ToLower) _
    .FirstOrDefault()

    If najdenySluzbaCalririo IsNot Nothing Then
      BLookUpEditXpcSluzba.EditValue = najdenySluzbaCalririo
    End If

  End Sub

  Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
    Me.Close()
  End Sub

  Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
    KlikOk(False)
  End Sub

  ''' <summary>
  ''' Ulozit only assigns values to Doklad. The commit happens here, and only after Ulozit succeeds.
  ''' If validation fails, the assigned values stay pending in the unit of work, and a later
  ''' successful OK commits them. With True, the dialog stays open so the order button can continue.
  ''' </summary>
  Private Function KlikOk(ibaValidujAUlozAleNezatvaraj As Boolean) As Boolean
    Dim result As Boolean
    result = Ulozit()
    If result = False Then Return False

    Uow.CommitChanges()

    If Not ibaValidujAUlozAleNezatvaraj Then

      Me.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.Close()
    End If
    Return True
  End Function
  ''' <summary>
  ''' Set only by the courier-loading method and read by the order button. It stays Nothing if the
  ''' courier list was never fetched, and then no package is created.
  ''' </summary>
  Private CalririoService As CalririoService
  Private Function Ulozit() As Boolean

    Dim pocet As Integer
    Dim datum As Date
    Dim hmotnost As Decimal
    Dim hmotnosti As String

    pocet = Convert.ToInt32(BSpinEditPocet.EditValue)
    datum = Convert.ToDateTime(BDateEditDatum.EditValue)
    hmotnost = Convert.ToDecimal(BCalcEditHmotnost.EditValue)
    ' Used only when the single-weight editor is hidden. An empty editor becomes an empty string.
    hmotnosti = If(BTextEditHmotnosti.EditValue IsNot Nothing, BTextEditHmotnosti.EditValue.ToString, "")

    If Doklad Is Nothing Then
      Info.Zakaz("Nenájdený doklad!")
      Return False
    End If

    Doklad.PocetBalikov = pocet
    Doklad.DatumBalikov = datum

    If ZobrazDopravuACalririoSluzbu Then
      Doklad.Doprava = Me.Doprava
      If Me.CalririoKurier IsNot Nothing Then
        ' Stored as "Typ;Profil". The courier loader and the order button split this value on ';'
        ' to read it back.
        Doklad.CalririoKurier = Me.CalririoKurier.Typ & ";" & Me.CalririoKurier.Profil
      End If
    End If
    Dim sirokBalikov As String
    sirokBalikov = BTextEditSirkyBalikov.EditValue?.ToString()

    ' An emptied dimension field leaves the stored value unchanged, because only non-empty text
    ' from a visible field is written.
    If ExtensionsString.IsNotEmpty(sirokBalikov) Then
      If laySirkyBalikov.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
        Doklad.SirkyBalikov = sirokBalikov
      End If
    End If

    Dim vyskyBalikov As String
    vyskyBalikov = BTextEditVyskyBalikov.EditValue?.ToString()

    If ExtensionsString.IsNotEmpty(vyskyBalikov) Then
      If layVyskyBalikov.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
        Doklad.VyskyBalikov = vyskyBalikov
      End If
    End If

    Dim dlzkyBalikov As String
    dlzkyBalikov = BTextEditDlzkyBalikov.EditValue?.ToString()

    If ExtensionsString.IsNotEmpty(dlzkyBalikov) Then
      If layDlzkyBalikov.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
        Doklad.DlzkyBalikov = dlzkyBalikov
      End If
    End If


    If Me.MenilHmotnost Then
      Doklad.ZadatVelicinyManualne = True
    End If

    ' Assigned for both branches. The list branch below then overwrites it with 0.
    Doklad.Hmotnost = hmotnost

    If Me.BCalcEditHmotnost.Visible Then
      ' Only one of the two weight forms is kept. The single weight clears the list, and the list
      ' zeroes the single weight.
      Doklad.HmotnostiBalikov = ""
      If hmotnost < 0 Then
        Info.Zakaz("Hmotnosť nesmie byť záporná.")
        Return False
      End If
      Return True
    Else
      Doklad.Hmotnost = 0
      Doklad.HmotnostiBalikov = hmotnosti
      Return ValidaciaHmotností()
    End If

  End Function

  Private Function ValidaciaHmotností() As Boolean
    ' Validates the editor's displayed text, which is the same text Ulozit stored as
    ' HmotnostiBalikov.
    Dim inputText = BTextEditHmotnosti.Text
    Dim sk = New CultureInfo("sk-SK")

    ' Each piece is trimmed and blank pieces are skipped. For example, "2,5; 3" parses as 2.5 and
    ' 3 under the sk-SK culture, where the comma is the decimal separator.
    Dim words = inputText.Split(";"c)
    If String.IsNullOrWhiteSpace(inputText) Then
      Info.Oznam("Je potrebné vyplniť hmotnosť!")
      BTextEditHmotnosti.Focus()
      Return False
    End If
    For Each word In words
      Dim text = word.Trim()
      If text = "" Then
        Continue For
      End If
      Dim d As Double
      If Not (Double.TryParse(text, NumberStyles.Any, sk, d)) Then
        Info.Zakaz("Zle zadané čislo: '" & text & "'.")
        BTextEditHmotnosti.Focus()

        Return False
      End If

      If d < 0 Then
        Info.Zakaz("Hmotnosť nesmie byť záporná'" & text & "'.")
        BTextEditHmotnosti.Focus()
        Return False
      End If

    Next word

    ' The count check applies only when the order button is enabled. For example, a parcel count
    ' of 2 requires a list with two pieces, such as "2,5;3".
    If ZobrazCalririoObjednatBtn Then
      If Not Doklad.PocetBalikov = words.Length Then
        Info.Zakaz("Počet balíkov sa nezhoduje s počtom hmotností")
        BTextEditHmotnosti.Focus()
        Return False

      End If
    End If

    Return True
  End Function

  ''' <summary>
  ''' An existing non-empty courier list is reused, and CalririoService then keeps whatever an
  ''' earlier call set. With the GLS flag, the API key comes from the first item's warehouse. With
  ''' no items there is no service, and the list stays empty.
  ''' </summary>
  Private Async Sub NaplnDatasourceCalririoKurierovANastavEditValuePodlaDokladu()
    Dim dataSource As Object = BLookUpEditXpcSluzba.Properties.DataSource
    Dim sluzby As XPCollectionSun

    ' The list is materialised only to test whether it has any items.
    If dataSource IsNot Nothing AndAlso DirectCast(dataSource, XPCollectionSun).Cast(Of CalririoCourier)().ToList().Any() Then
      sluzby = DirectCast(dataSource, XPCollectionSun)
    Else
      If ADE.SpolocneAppDataEcosun.GLS Then

        Dim pocetHF As Integer?

        pocetHF = Doklad?.PolozkyBase?.Count

        If pocetHF > 0 Then
          ' The API key and demo flag come from the first item only. DirectCast throws if that
          ' item is not a tPolFS.
          Dim calririoAPIKey = DirectCast(Doklad.PolozkyBase(0), tPolFS).SkladKarta?.Sklad?.CalririoAPIKey
          Dim calririoDemoUrl = If(DirectCast(Doklad.PolozkyBase(0), tPolFS).SkladKarta?.Sklad?.CalririoUseDemoUrl, False)

          Me.CalririoService = New CalririoService(ADE, calririoAPIKey, calririoDemoUrl)
        Else
          ' Nemohli by sme objednat FA+DL, nebol by calririo API key
          Me.CalririoService = Nothing
        End If

      Else
        '"Assapi" kluc nepotrebuje
        Me.CalririoService = New CalririoService(ADE, Nothing)
      End If

      If Me.CalririoService Is Nothing Then Exit Sub

      ' Because this is an Async Sub, callers continue at once. Item1 reports success, and Item2
      ' is the courier collection bound below.
      Dim result = Await Me.CalririoService.CheckCouriers()

      If result.Item1 Then
        BLookUpEditXpcSluzba.Properties.DataSource = result.Item2
        sluzby = result.Item2
      Else
        Exit Sub
      End If
    End If

    If ExtensionsString.IsNotEmpty(Doklad.CalririoKurier) AndAlso Doklad.CalririoKurier.Contains(";") Then
      Dim najdenySluzbaCalririo As CalririoCourier = sluzby.Cast(Of CalririoCourier)() _
      .Where(Function(x) x.Typ = Doklad.CalririoKurier.Split(";"c)(0) AndAlso x.Profil = Doklad.CalririoKurier.Split(";"c)(1)) _
      .FirstOrDefault()

      ' Selects Nothing when no courier matches both parts, which clears the selection.
      BLookUpEditXpcSluzba.EditValue = najdenySluzbaCalririo
    End If
  End Sub
  ''' <summary>
  ''' Saves and commits without closing. It then resolves the order (tDokladODPFV) and its FA+DL
  ''' (tDokladVE) from whichever one this document is, and generates the FA+DL when it is missing.
  ''' Finally it transfers the shipping data and creates the package through CalririoService.
  ''' </summary>
  Private Async Sub btnCalririoObjednat_Click(sender As Object, e As EventArgs) Handles btnCalririoObjednat.Click

    'ulozit data
    Dim validate As Boolean
    ObneDor.Fw.Win.AplikaciaWin.WaitCursorStart()

    validate = KlikOk(True)

    ObneDor.Fw.Win.AplikaciaWin.WaitCursorEnd()


    If validate = False Then
      Info.Zakaz("Nepodarilo sa uzatvoriť nastavené údaje balíka a prepravy - preprava neobjednaná")
    Else

      Dim dodavka As tDokladODPFV = Nothing

      Dim objVe As tDokladVE = Nothing
      Dim n As Type

      Dim vystup As String

      n = Doklad.GetType()

      If n = GetType(tDokladODPFV) Then

        dodavka = DirectCast(Doklad, tDokladODPFV)

        objVe = dodavka.DokladyFS.Cast(Of tDokladOPF2FS).Where(Function(x) x.DokladFS.Tpoh = eTpoh.VE AndAlso x.DokladFS.DL).Select(Function(x) DirectCast(x.DokladFS, tDokladVE)).FirstOrDefault()

      Else
        If n = GetType(tDokladVE) Then
          objVe = DirectCast(Doklad, tDokladVE)

          dodavka = objVe.Objednavky.Cast(Of tDokladOPF2FS).Where(Function(x) x.Objednavka.Tpoh = eTpoh.OD_PFV AndAlso x.Objednavka.OBJ).Select(Function(x) DirectCast(x.Objednavka, tDokladODPFV)).FirstOrDefault()

        End If
      End If

      If objVe Is Nothing Then

        If dodavka Is Nothing Then
          Throw New Exception("Chýba objednávka na generovanie FA+DL")

        Else
          'Vygenerujeme nove
          vystup = String.Empty
          ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart("Generujem FA+DL", "", Me.FindForm)

          uPanelGridODPFV.VytvorVE(False, vystup, dodavka, Nothing, Me.AplikaciaWin, Me.FindForm, False, Date.MinValue, False, Nothing, False, Nothing)
          ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()

          ' Any output containing " nebol" is treated as a failed generation, and the method
          ' stops.
          If vystup.Contains(" nebol") Then
            Info.Zakaz(vystup)
            Exit Sub
          End If

          ' Finds the new FA+DL by a substring match of the order number within its
          ' CislaObjednavok.
          objVe = New XPQuery(Of tDokladVE)(Me.Uow).Where(Function(x) x.CislaObjednavok.Contains(dodavka.CisloOBJ.ToString)).FirstOrDefault()

          If objVe Is Nothing Then
            Info.Zakaz("K objednávke neexistuje FA+DL")
            Exit Sub
          End If

          Dim fakturaPdfNazov As String = SpolFunES.VygenerujPdfZFaktury(objVe, Me.AplikaciaWin)
          'poslat
          SpolFunES.OdosliFakturuEmailom(objVe, fakturaPdfNazov, Me.AplikaciaWin)

          Dim tlacFakturu = Me.ADE.Nastavenia.GlobalOasis.TlaciarenFV
          If ExtensionsString.IsEmpty(tlacFakturu) Then
            Info.Vystraha("Nie je definovaná tlačiareň!")
            Exit Sub
          End If
          SpolFunES.VytlacPdfSubor(fakturaPdfNazov, tlacFakturu)
          Uow.CommitChanges()

        End If
      End If


      If objVe Is Nothing Then
        Throw New Exception("FA+DL neboli nájdené - nie je možné im objednať prepravu")
      End If

      If dodavka Is Nothing Then
        Throw New Exception("OBJ nebola nájdená - nie je možné jej objednať prepravu")
      End If

      ' Copies the parcel and carrier data between the order and the FA+DL, then commits it before
      ' the external call.
      tDoklad.PrenesUdajeCalririoPrepravy(dodavka, objVe)

      Uow.CommitChanges()

      Dim exportSuccess As Boolean

      ' With no service, or one that cannot execute, the data is saved but no package is created.
      If Me.CalririoService IsNot Nothing AndAlso CalririoService.CanExecute() Then


        Info.ListInicializacia("Export objednávok do calririo API", "Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True

        Info.ListShow(True)
        ' Lets the progress window paint before the await below.
        Application.DoEvents()


        ' This needs Doklad.CalririoKurier to hold both parts. It is set by Ulozit only when a
        ' courier is chosen; otherwise the previously stored value is used.
        Dim dopravaArr() As String = Doklad.CalririoKurier.Split(";"c)

        exportSuccess = Await Me.CalririoService.CreatePackage(objVe, dopravaArr(0), dopravaArr(1))

        If exportSuccess Then
          ' On success, the order takes over the FA+DL's CalririoPoslane value.
          dodavka.CalririoPoslane = objVe.CalririoPoslane
        Else
          Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, "Objednanie prepravy vrátilo error. Kliknite ""Zobraziť detaily"" a roztiahnite toto okno pre zobrazenie hlášky z Calririou", "")
        End If

        ' Commits whether or not the export succeeded, so the order's CalririoPoslane is updated
        ' only on success.
        Uow.CommitChanges()

        Info.ListShowDialog(False)
      End If

    End If

  End Sub


End Class
End Namespace
