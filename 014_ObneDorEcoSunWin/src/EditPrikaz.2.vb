' A form that edits one bank payment order (a header with its items) and, from it, builds the
' bank's home-banking file, prints the bank's forms or sends the payments as one batch through the
' bank's API. InitProperties binds the editors to the order and loads the home-banking types for
' the chosen source account. The Load handler then sets UzNabehol, which lets the edit-value
' handlers write the user's choices back to the order. The generate, print and send actions first
' pass preverGenerovanie, then hand the order to PrikazHB and commit the order's session. They
' then mark the form as saved, so closing it does not ask again.
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Ecosun.Data
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class EditPrikaz
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' VB runs field initializers right after MyBase.New, so this cast reads EditObject as the base
    ''' constructor left it; every handler below reads and writes the order through this one
    ''' reference.
    ''' </summary>
    Dim EditPrikazHlaHB As tPrikazHlavicka = CType(Me.EditObject, tPrikazHlavicka)
    Private ReadOnly Property VlastanaOrganizacia As tOrganizacia
        Get
            ' The organisation is fetched once from the global settings and reused; InitProperties
            ' instead asks the settings for the organisation within the edit unit of work.
            If _VlastanaOrganizacia Is Nothing Then _VlastanaOrganizacia = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            Return _VlastanaOrganizacia
        End Get
    End Property
    ''' <summary>
    ''' Stays False until Load, so handlers guarded by it ignore the edit values that binding and
    ''' set-up write; the bank-account handler also clears it while it works.
    ''' </summary>
    Dim UzNabehol As Boolean = False
    ''' <summary>
    ''' The constructor may override this from EDP.PomocnyObjekt; a Prazdny order lets the
    ''' bank-account handler act even before Load has run.
    ''' </summary>
    Dim TypNovehoPrikazu As eTypNovehoPrikazu = eTypNovehoPrikazu.ZoNorritec

    Public Property vezobnyOid() As Guid
        Get
            Return _vezobnyOid
        End Get
        Set(value As Guid)
            ' The field is stored first so the grid panel receives the new value before it
            ' recolours the selected item.
            _vezobnyOid = value
            Me.UPanelGridPolozkyHB.vezobnyOid = _vezobnyOid
            Me.UPanelGridPolozkyHB.ZmenFarbuVybranejPolozky()
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' EDP.PomocnyObjekt, when given, sets the type of the new order; otherwise it stays ZoNorritec.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        'Tato metoda je použitá pri poslaní príkazu do banky
        'pri tvorbe prikazu do banky sa používa metoda New()
        MyBase.New(EDP)
        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            If EDP.PomocnyObjekt IsNot Nothing Then TypNovehoPrikazu = CType(EDP.PomocnyObjekt, eTypNovehoPrikazu)
            ' InitProperties runs before the collection-order check so the bindings already exist
            ' when the title and layout are adjusted.
            InitProperties()
            If EditPrikazHlaHB.InkasnyPrikaz = True Then
                Me.Text = My.Resources.Pro_EditPrikaz_InkasnyPrikazNaUhradu
                Me.LayoutControlItem32.ContentVisible = False
            End If
        End If
    End Sub

    Public ReadOnly Property CheckEditKumulovatSepa() As Boolean
        Get
            ' An empty EditValue converts to False, so an unset check box reads as no cumulation.
            Return CType(BCheckEditKumulovatSEPA.EditValue, Boolean)
        End Get
    End Property

    Public ReadOnly Property VlastnyBankUcty() As XpViewSun
        Get
            ' The view is built once per form on the edit unit of work and lists only bank
            ' accounts whose Organizacia is the own organisation's Oid.
            If _VlastnyBankUcty Is Nothing Then
                _VlastnyBankUcty = New XpViewSun(EditUnitOfWork, GetType(tBankovyUcet))
                _VlastnyBankUcty.Criteria = CriteriaOperator.Parse("Organizacia = ?", VlastanaOrganizacia.Oid)
            End If
            Return _VlastnyBankUcty
        End Get
    End Property

    Private Sub InitProperties()

        ' aktualUziva must be set before zmenaTypuHBCis below, whose filter admits home-banking
        ' types belonging to this user.
        aktualUziva = Me.AplikaciaData.AktualnyUzivatelFromUnit(Me.EditUnitOfWork)
        BindXpoTextEdit(BTextEditPopis, "Popis")

        BindXpoLookupView(BLookUpEditXpcBankUcet, "IBANformat", Me.VlastnyBankUcty,
                          "BankovyUcetOdkial!", {"IBANformat", "NeplatnyUcet", "BankUstav.Nazov", "Popis"}, 0)
        BLookUpEditXpcBankUcet.ParentObject = VlastanaOrganizacia

        Dim lOrganizacia As tOrganizacia = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(Me.EditUnitOfWork)

        ' Only persons of the own organisation are offered as the order's sender (OdOsoby).
        lXPCollectionOsoby = New XPCollectionSun(Me.EditUnitOfWork, GetType(tOsoba),
                                                 CriteriaOperator.Parse("Organizacia.Oid = ?", lOrganizacia.Oid))

        BindXpoLookup(BLookUpEditXpcOsoba, "CeleMeno",
                              lXPCollectionOsoby, "OdOsoby!",
                              New String() {"CeleMeno", "Priezvisko", "Meno"})
        BLookUpEditXpcOsoba.ParentObject = lOrganizacia

        BindXpoLookup(BLookUpEditXpcParZah, "Popis",
                              Me.lXPCollectionZahrParam, "ParZahHB!", {"Popis"})
        BLookUpEditXpcParZah.VypniTriBodkyTlacitka = False
        BLookUpEditXpcParZah.ParentObject = EditObject

        BindXpoTextEdit(Me.BTextEditMiesto, "vMieste")
        ' The type lookup is bound to the collection as it stands now; zmenaTypuHBCis then builds
        ' a new collection and makes it the lookup's data source.
        BindXpoLookup(BLookUpEditXpcTypHB, "CelyTypHB", lXPCollectionTypBH, "XTypHB!", {"IdHB", "Popis", "CelyTypHB"})
        BindXpoTextEdit(Me.BCalcEditSumaPoloziek, "PocetPoloziek")
        BindXpoTextEdit(Me.BCalcEditSumaUhrad, "CelkovaCiastka")
        BindXpoTextEdit(Me.BTextEditNazSub, "MenoSuboru")
        BindXpoTextEdit(Me.BTextEditDir, "CestaSuboru")

        BindXpoDateEdit(Me.BDateEditDatum, "DatumSplatnosti")
        BindXpoDateEdit(Me.BDateEditGenr, "DatumGener")

        ' Loads the home-banking types for the order's current source account and selects the
        ' first one; with no account it does nothing.
        zmenaTypuHBCis()

        UPanelGridPolozkyHB.InitAsChildEdit(Me.EditObject, NameOf(tPrikazHlavicka.Polozky), GetType(EditPrikazPol), Me.AplikaciaWin, True, Nothing, True)

        ' The send-through-API item is hidden unless the bank API is active in this application's
        ' data.
        If ApiTatrabanka.AktivneApiTB(CType(AplikaciaData, AplikaciaDataEcosun)) = False Then
            Me.BLayoutControlItem3.Visibility = XtraLayout.Utils.LayoutVisibility.Never
        End If

        UPanelGridPolozkyHB.OidPrikazu = (EditObject.Oid)

    End Sub

    Private Sub InitPropertiesExtracted()
        ' An empty description gets a default built from the order number, e.g. Cislo 57 gives "HB
        ' príkaz 57".
        If EditPrikazHlaHB.Popis.IsEmpty Then EditPrikazHlaHB.Popis = "HB príkaz " & EditPrikazHlaHB.Cislo
        For Each hbc As tCisHomeBank In lXPCollectionTypBH
            If hbc.Uzivatelsky IsNot Nothing Then
                Exit For
            End If
        Next
    End Sub

    Private Sub BLookUpEditXpcBankUcet_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcBankUcet.EditValueChanged
        ' Or evaluates both sides; the handler acts after Load or, for a Prazdny order, at any
        ' time.
        If UzNabehol Or TypNovehoPrikazu = eTypNovehoPrikazu.Prazdny Then
            ' The flag is cleared so the edit values this handler causes are ignored by the
            ' handlers it guards, and it is set to True afterwards even if it was False before.
            UzNabehol = False
            If DataSpolFun.MaHodnotu(BLookUpEditXpcBankUcet.EditValueObject) Then
                If BLookUpEditXpcBankUcet.EditValueObject IsNot Nothing Then
                    EditPrikazHlaHB.BankovyUcetOdkial = CType(BLookUpEditXpcBankUcet.EditValueObject, tBankovyUcet)
                    ' The HB type, print type and foreign-payment parameters were chosen for the
                    ' previous account's bank, so they are cleared before the types of the new
                    ' bank are loaded.
                    EditPrikazHlaHB.XTypHB = Nothing
                    EditPrikazHlaHB.XTypFRX = Nothing
                    EditPrikazHlaHB.ParZahHB = Nothing

                    zmenaTypuHBCis()
                    InitPropertiesExtracted()
                End If

            End If
            UzNabehol = True
        End If

    End Sub

    Private Sub zmenaTypuHBCis()

        ' The placeholder stays when the account has no bank institution, so the filter then
        ' matches only types stored under that same code.
        Dim kodb As String = "????"
        If EditPrikazHlaHB.BankovyUcetOdkial Is Nothing Then Exit Sub
        If EditPrikazHlaHB.BankovyUcetOdkial IsNot Nothing Then
            If EditPrikazHlaHB.BankovyUcetOdkial.BankUstav IsNot Nothing Then
                kodb = EditPrikazHlaHB.BankovyUcetOdkial.BankUstav.Kod
            End If
        End If

        ' Types are matched on the bank's code and on an XTypHB of kind "HB", and must be shared
        ' (Uzivatelsky null) or belong to the current user.
        lXPCollectionTypBH = New XPCollectionSun(EditUnitOfWork, GetType(tCisHomeBank), CriteriaOperator.Parse("BankUstav.Kod = ? And XTypHB.DruhHB = ? AND (Uzivatelsky is Null or Uzivatelsky = ?)", kodb, "HB", aktualUziva))

        ' When the bank has no such type yet, one is created from the bank's templates, so the
        ' lookup is never left empty for a bank with a code.
        If lXPCollectionTypBH.Count = 0 And Not String.IsNullOrEmpty(kodb) Then

            ' A separate unit of work commits only the new type, leaving the form's unsaved edits
            ' in EditUnitOfWork untouched.
            Using pxUnitOfWork As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
                Dim lTypHomeBank As New tCisHomeBank(pxUnitOfWork)
                Dim lBankovyUcet As tBankovyUcet =
                        pxUnitOfWork.GetObjectByKey(Of tBankovyUcet)(EditPrikazHlaHB.BankovyUcetOdkial.Oid)
                lTypHomeBank.BankovyUcet = lBankovyUcet
                lTypHomeBank.BankUstav = lBankovyUcet.BankUstav

                Dim lXPCollectionTypHB As New XPCollectionSun(pxUnitOfWork, GetType(tTypHomeBank),
                                                            CriteriaOperator.Parse("Kod = ? And DruhHB = ?", kodb, "HB"))
                If lXPCollectionTypHB.Count > 0 Then
                    ' The first "HB" template with the bank's code supplies the new type's file
                    ' name, extension, mask, date and numbering settings.
                    lTypHomeBank.XTypHB = CType(lXPCollectionTypHB.Object(0), tTypHomeBank)

                    lTypHomeBank.NazovSuboru = lTypHomeBank.XTypHB.NazovSuboru
                    lTypHomeBank.KocovkaSub = lTypHomeBank.XTypHB.KocovkaSub
                    lTypHomeBank.MaskaSuboru = lTypHomeBank.XTypHB.MaskaSuboru
                    lTypHomeBank.VkladatDatum = lTypHomeBank.XTypHB.VkladatDatum
                    lTypHomeBank.CisloDoKoncovy = lTypHomeBank.XTypHB.CisloDoKoncovy
                    lTypHomeBank.Zahranicna = lTypHomeBank.XTypHB.Zahranicna
                End If

                Dim lXPCollectionPrehlTypHB As New XPCollectionSun(pxUnitOfWork, GetType(tTypHomeBank),
                                                            CriteriaOperator.Parse("Kod = ? And DruhHB = ?", kodb, "PR"))
                If lXPCollectionPrehlTypHB.Count > 0 Then
                    ' A "PR" template with the same bank code becomes the print form; without one
                    ' XTypFRX stays empty and printing later reports no form for this bank.
                    lTypHomeBank.XTypFRX = CType(lXPCollectionPrehlTypHB.Object(0), tTypHomeBank)
                End If
                pxUnitOfWork.CommitChanges()
            End Using
            ' Reload makes the freshly committed type visible to the form's collection.
            lXPCollectionTypBH.Reload()

        End If

        BLookUpEditXpcTypHB.Properties.DataSource = lXPCollectionTypBH
        If lXPCollectionTypBH.Count > 0 Then
            ' Selecting the first type raises the type lookup's EditValueChanged, which copies it
            ' into XTypHB and XTypFRX.
            BLookUpEditXpcTypHB.EditValue = lXPCollectionTypBH.Object(0)
        End If
    End Sub

    Private Sub EditPrikazHla_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
        ' The flag is set before the values are restored, so the restores below already reach the
        ' guarded handlers.
        UzNabehol = True

        If Me.EditMod = Fw.Win.EditMod.eEditEdit Then
            ' An order opened for editing with no account shown gets the account reloaded, which
            ' runs the bank-account handler with the flag set.
            If Not (DataSpolFun.MaHodnotu(Me.BLookUpEditXpcBankUcet.EditValue)) Then Me.BLookUpEditXpcBankUcet.HodnotaNacitaj()
        End If

        ' In the mEsocialW application SEPA cumulation is switched off and hidden; elsewhere the
        ' last remembered choice is restored.
        If Me.AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.mEsocialW Then
            Me.BCheckEditKumulovatSEPA.Checked = False
            Me.BLayoutControlItemKumulovatSEPA.Visibility = XtraLayout.Utils.LayoutVisibility.Never
        Else
            Me.BCheckEditKumulovatSEPA.HodnotaNacitaj()
        End If

        Me.BCheckEditTlacQR.HodnotaNacitaj()

    End Sub

    Private Sub BLookUpEditXpcOsoba_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcOsoba.EditValueChanged
        If UzNabehol Then
            If DataSpolFun.MaHodnotu(BLookUpEditXpcOsoba.EditValue) Then
                If BLookUpEditXpcOsoba.EditValue IsNot Nothing Then
                    EditPrikazHlaHB.OdOsoby = CType(BLookUpEditXpcOsoba.EditValue, tOsoba)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' akytyp 0 checks for building the bank file, any other value checks for printing; each failed
    ''' check shows its own message instead of stopping at the first.
    ''' </summary>
    Private Function preverGenerovanie(akytyp As Integer, Optional tlacUniverzal As Boolean = False) As Boolean
        Dim vyslo As Boolean = True

        If EditPrikazHlaHB.BankovyUcetOdkial Is Nothing Then
            Info.Oznam(My.Resources.Pro_EditPrikaz_VyberteSiBankovyUcet)
            vyslo = False
        End If

        ' Zero counts as empty as well, so an order with no items or only zero amounts is refused.
        If EditPrikazHlaHB.CelkovaCiastka <= 0 Then
            Info.Oznam(My.Resources.Pro_EditPrikaz_PrikazMaNulovuHodotu)
            vyslo = False
        End If

        If akytyp = 0 Then
            If EditPrikazHlaHB.XTypHB Is Nothing Then
                Info.Oznam(My.Resources.Pro_EditPrikaz_VyberteSiTypPreHB)
                vyslo = False
            End If
            ' The chosen type must also carry its own template (XTypHB.XTypHB); the
            ' null-conditional keeps this check from failing when the first one has already
            ' failed.
            If EditPrikazHlaHB.XTypHB?.XTypHB Is Nothing Then
                Info.Oznam(My.Resources.Pro_EditPrikaz_VyberteSiTypPreHB)
                vyslo = False
            End If
        Else
            ' The universal print form needs no bank-specific form, so the XTypFRX checks are
            ' skipped for it.
            If Not tlacUniverzal Then
                If EditPrikazHlaHB.XTypFRX Is Nothing Then
                    Info.Oznam(My.Resources.Pro_EditPrikaz_NieJeDefinovaneTlacivoPreTutoBanku)
                    vyslo = False
                End If
                If EditPrikazHlaHB.XTypFRX?.XTypFRX Is Nothing Then
                    Info.Oznam(My.Resources.Pro_EditPrikaz_NieJeDefinovaneTlacivoPreTutoBanku)
                    vyslo = False
                End If
            End If

        End If

        ' Item rules are validated only when the header checks passed; the message list is cleared
        ' before and after, so earlier messages are not shown and none remain.
        If vyslo Then
            EditUnitOfWork.ZoznamValidacnychSprav.Clear()
            If Not (EditUnitOfWork.ValidujObjekty(EditPrikazHlaHB.Polozky, eDruhPravidla.PoUlozeni, {GetType(tPrikazPolozka)}, True, My.Resources.Pro_EditPrikaz_ValidaciaHBPoloziek)) Then
                SpolFun.ZobrazitPorusenePravidla(EditUnitOfWork, String.Format(My.Resources.Pro_EditPrikaz_Nemozem0LeboPrikazObsahujePorusenePravidla, IIf(akytyp = 0, My.Resources.Pro_EditPrikaz_GenerovatHB, My.Resources.Pro_EditPrikaz_Tlacit).ToString))
                EditUnitOfWork.ZoznamValidacnychSprav.Clear()
                vyslo = False
            End If
        End If

        Return vyslo
    End Function

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click ' dir
        OtvorAdresarHB(EditPrikazHlaHB.CestaSuboru)
    End Sub

    Private Sub OtvorAdresarHB(lCestaSuboru As String)
        ' The existence check reads the order's own path while the folder opened is the argument;
        ' the only caller passes that same path.
        If Subory.AdresarKontrola(EditPrikazHlaHB.CestaSuboru) Then
            Process.Start("explorer.exe", """" & lCestaSuboru & """")
        Else
            Info.Oznam(My.Resources.Pro_EditPrikaz_NenajdenyAdresar, lCestaSuboru)
        End If
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click 'sub
        OtvorHBSubor(EditPrikazHlaHB.CestaSuboru, EditPrikazHlaHB.MenoSuboru)
    End Sub

    Private Shared Sub OtvorHBSubor(lCestaSuboru As String, lMenoSuboru As String)
        If Subory.AdresarKontrola(lCestaSuboru) Then
            ' The folder is checked before the file, so a missing folder is reported as such and
            ' not as a missing file.
            Dim CelySub As String = IO.Path.Combine(lCestaSuboru, lMenoSuboru)
            If Subory.SubrKontrola(CelySub) Then
                ' The path is quoted so that spaces survive; explorer opens the file with the
                ' program associated with it.
                Process.Start("explorer.exe", """" & CelySub & """")
            Else
                Info.Oznam(My.Resources.Pro_PrikazHB_NenajdenySubor, CelySub)
            End If
        Else
            Info.Oznam(My.Resources.Pro_EditPrikaz_NenajdenyAdresar, lCestaSuboru)
        End If

    End Sub

    ''' <summary>
    ''' No UzNabehol guard here, so the selection made during set-up reaches the order too; the
    ''' chosen type serves as both the file type and the print type.
    ''' </summary>
    Private Sub BLookUpEditXpcTypHB_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcTypHB.EditValueChanged
        If DataSpolFun.MaHodnotu(Me.BLookUpEditXpcTypHB.EditValue) Then
            If Me.BLookUpEditXpcTypHB.EditValue IsNot Nothing Then
                EditPrikazHlaHB.XTypHB = CType(Me.BLookUpEditXpcTypHB.EditValue, tCisHomeBank)
                EditPrikazHlaHB.XTypFRX = EditPrikazHlaHB.XTypHB
            End If
        End If
    End Sub

    Private Sub GenerujTLA(lprevi As Integer, testmod As Boolean, Optional JeSEPA As Boolean = True, Optional tlacUniverzal As Boolean = False)
        Dim Vyslo As Boolean = True
        Dim zmaz As Boolean = False
        ' ChcteZnova(False) returns True without asking, so an order already generated or printed
        ' is printed again at once with zmaz set.
        If EditPrikazHlaHB.GenerovaneOK = True Or EditPrikazHlaHB.TlaceneOK = True Then
            Vyslo = ChcteZnova(False)
            If Vyslo = True Then zmaz = True
        End If

        If Vyslo Then
            EditPrikazHlaHB.MalChyby = False
            If preverGenerovanie(1, tlacUniverzal) Then
                Dim prkpv As New PrikazHB(EditPrikazHlaHB, EditPrikazHlaHB.XTypFRX, EditCollection, AplikaciaWin)
                prkpv.TestMod = testmod
                prkpv.KontrolnaTlacSPoznamkou = CType(BCheckEditKontrTlacPozn.EditValue, Boolean)
                prkpv.TlacQRnaPolozke = BCheckEditTlacQR.Checked
                ' lprevi is passed through to PrikazHB; only the call with 0 stamps the print time
                ' on the order.
                prkpv.generujTLASubor(True, lprevi, zmaz, JeSEPA, tlacUniverzal, EditPrikazHlaHB.InkasnyPrikaz)
                If lprevi = 0 Then EditPrikazHlaHB.datumTlaGener = Now
            End If
            ' The session is committed and the form marked saved whenever printing was allowed,
            ' even when the checks refused it.
            CType(EditPrikazHlaHB.Session, UnitOfWorkEcoSun).CommitChanges()
            Ukoncovanie = eUkoncovanie.eUloz
        End If

    End Sub


    Private Function ChcteZnova(generujem As Boolean) As Boolean
        Dim vyslonano As Boolean = True

        ' Only a call with generujem True asks the user; any other call answers yes.
        If generujem Then
            vyslonano = Info.Yn(My.Resources.Pro_EditPrikaz_PrikazUzBolVygenerovany, My.Resources.Pro_EditPrikaz_VygenerovatZnova)
        End If

        Return vyslonano
    End Function


    Private Sub DropDownButtonTrovy0_MouseDown(sender As Object, e As MouseEventArgs) Handles DropDownButtonTrovy0.MouseDown
        ' A right click prints the SEPA form in test mode, a left click prints it normally.
        If e.Button = MouseButtons.Right Then
            GenerujTLA(1, True, True)
        ElseIf e.Button = MouseButtons.Left Then
            GenerujTLA(1, False, True)
        End If
    End Sub

    Public Shared Function VytvorXmlPreHromadnuPlatbu(prikazHB As PrikazHB, prikaz As tPrikazHlavicka, polozky As XPCollectionSun) As (Boolean, String, String, XDocument)
        ' Without the flag the batch is built as a normal SEPA payment, not an instant one.
        Return VytvorXmlPreHromadnuPlatbu(prikazHB, prikaz, polozky, False)
    End Function

    ' Handlers of the form's buttons, check boxes and events (the designer names them; nothing joined them).

    ''' <summary>The SEPA cumulation choice is remembered for the next order.</summary>
    Private Sub BCheckEditKumulovatSEPA_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditKumulovatSEPA.CheckedChanged
        ' Guarded so that values set before Load are not stored as the user's choice.
        If UzNabehol Then BCheckEditKumulovatSEPA.HodnotaUloz()
    End Sub

    ''' <summary>The QR print choice is remembered for the next order.</summary>
    Private Sub BCheckEditTlacQR_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacQR.CheckedChanged
        If UzNabehol Then BCheckEditTlacQR.HodnotaUloz()
    End Sub

    ''' <summary>A layout saved under another layout version is replaced by the default.</summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        If e.PreviousVersion <> BLayoutControl1.LayoutVersion Then BLayoutControl1.RestoreDefaultLayout()
    End Sub

    ''' <summary>Print: the bank's print form of the order (stamps the print time).</summary>
    Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs) Handles BSimpleButton7.Click
        GenerujTLA(0, False, True)
    End Sub

    ''' <summary>The print menu: the bank's SEPA print form.</summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GenerujTLA(1, False, True)
    End Sub

    ''' <summary>The print menu: the universal print form (no bank-specific form needed).</summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        GenerujTLA(1, False, True, True)
    End Sub

    ''' <summary>Generates the order's SEPA XML file for the bank (payments or, for a collection order, direct debits).</summary>
    Private Sub BSimpleButtonGenerujXML_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerujXML.Click
        Dim zmaz As Boolean = False
        If EditPrikazHlaHB.GenerovaneOK Then
            ' Declining regeneration returns before anything is committed.
            If Not ChcteZnova(True) Then Return
            zmaz = True
        End If
        EditPrikazHlaHB.MalChyby = False
        If preverGenerovanie(0) Then
            Dim prikaz As New PrikazHB(EditPrikazHlaHB, EditPrikazHlaHB.XTypHB, EditCollection, AplikaciaWin)
            ' The file honours the cumulation and instant-payment check boxes and, for a
            ' collection order, InkasnyPrikaz.
            prikaz.generujHBSuborSEPAUhrada(False, zmaz, CheckEditKumulovatSepa, False, EditPrikazHlaHB.InkasnyPrikaz, BCheckEditOkamzitaPlatbaInstant.Checked)
            EditPrikazHlaHB.DatumGener = Now
        End If
        ' Commit and the saved mark happen even when preverGenerovanie refused the file, so
        ' MalChyby reset above is stored too.
        CType(EditPrikazHlaHB.Session, UnitOfWorkEcoSun).CommitChanges()
        Ukoncovanie = eUkoncovanie.eUloz
    End Sub

    ''' <summary>Sends the order's payments to the bank through its API (Tatra banka) as one batch.</summary>
    Private Async Sub BSimpleButtonOdoslatCezAPI_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslatCezAPI.Click
        ' Sending asks nothing about an earlier generation; only the checks for the file type
        ' apply.
        If Not preverGenerovanie(0) Then Return
        Dim prikaz As New PrikazHB(EditPrikazHlaHB, EditPrikazHlaHB.XTypHB, EditCollection, AplikaciaWin)
        If Await UhradSepaCezApiHromadne(prikaz, EditPrikazHlaHB, EditPrikazHlaHB.Polozky, BCheckEditOkamzitaPlatbaInstant.Checked) Then
            ' The order is marked generated and committed only when the batch was accepted; a
            ' failure leaves it unchanged and the form open for edits.
            EditPrikazHlaHB.GenerovaneOK = True
            EditPrikazHlaHB.DatumGener = Now
            CType(EditPrikazHlaHB.Session, UnitOfWorkEcoSun).CommitChanges()
            Ukoncovanie = eUkoncovanie.eUloz
        End If
    End Sub

    ''' <summary>Before a save the description keeps only the characters a bank file allows (NepovoleneZnaky).</summary>
    Private Sub EditPrikaz_BeforeEditObjectSave(ByRef zrusit As Boolean) Handles Me.BeforeEditObjectSave
        If Not String.IsNullOrEmpty(EditPrikazHlaHB.Popis) Then
            ' Every match of the NepovoleneZnaky pattern is removed from the description.
            EditPrikazHlaHB.Popis = System.Text.RegularExpressions.Regex.Replace(EditPrikazHlaHB.Popis, NepovoleneZnaky, "")
        End If
    End Sub

    ''' <summary>An order that generating or printing has already stored closes without asking to save.</summary>
    Private Sub EditPrikaz_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Setting SkonciBezZmien keeps the base form from offering to save an order the action has
        ' already committed.
        If Ukoncovanie = eUkoncovanie.eUloz Then SkonciBezZmien = True
    End Sub

    ''' <summary>Once the form is shown, the order's changes are counted (what the set-up wrote is no change).</summary>
    Private Sub EditPrikaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If EditPrikazHlaHB IsNot Nothing Then EditPrikazHlaHB.PocitatZmenyPoShown = True
    End Sub

    ''' <summary>
    ''' Authorisation of an initiated payment by the user at the bank (strong customer authentication): when the bank's
    ''' answer links an OAuth authorisation, its page opens in the browser (PKCE, scope PREMIUM_PIS bound to the
    ''' authorisation id) and the user pastes the address the bank redirected to; Item1 the code, Item2 the verifier.
    ''' Without such a link the payment needs no further step: Item3 holds the bank's link of the payment's status.
    ''' </summary>
    Private Function AutorizujPlatbu(Nastavenia As tNastaveniaPuGlobal, authorizationId As String, Logger As ObneDor.Fw.Data.IFileLogger, links As Dictionary(Of String, ApiTatrabanka.LinkInfo), hromadna As Boolean) As (String, String, String)
        ' Without an authorisation link no user step is needed; the status link is returned when
        ' the bank sent one, otherwise all three items are Nothing.
        If links Is Nothing OrElse Not (links.ContainsKey("scaOAuth") OrElse links.ContainsKey("startAuthorisation")) Then
            Dim lStav As ApiTatrabanka.LinkInfo = Nothing
            If links IsNot Nothing AndAlso links.TryGetValue("status", lStav) Then Return (Nothing, Nothing, lStav.Href)
            Return (Nothing, Nothing, Nothing)
        End If
        Dim lAdresa As String = ApiTatrabanka.DajAdresu(Nastavenia)
        ' An empty API address is logged and ends the authorisation with no code.
        If lAdresa.Length = 0 Then
            Logger?.ReportError("Adresa API Tatrabanky nie je nastavená.")
            Return (Nothing, Nothing, Nothing)
        End If
        Dim code_verifier As String = ApiTatrabanka.GenerateCodeVerifier()
        ' The challenge is the base64url-encoded SHA-256 of the verifier (method S256); the
        ' verifier goes back to the caller so that the code can later be exchanged with it.
        Dim code_challenge As String = ApiTatrabanka.Base64UrlEncodeSHA256(code_verifier)
        Dim redirect_uri As String = Uri.EscapeDataString("https://developer.tatrabanka.sk/oauth2-redirect.html")
        ' The scope carries the authorisation id, so the consent the user gives covers exactly
        ' this payment.
        Dim authorization_endpoint As String = $"{lAdresa}/auth/oauth/v2/authorize?client_id={ApiTatrabanka.clientId}&response_type=code&redirect_uri={redirect_uri}&scope=PREMIUM_PIS:{authorizationId}&state=obnedor&code_challenge={code_challenge}&code_challenge_method=S256"
        Try
            ' Starting the address opens it in the default browser; a failure is logged and ends
            ' the authorisation.
            Process.Start(authorization_endpoint)
        Catch ex As Exception
            Logger?.ReportError(ex)
            Return (Nothing, Nothing, Nothing)
        End Try
        ' The dialog shows the authorisation address as its prompt and the form's title; the user
        ' pastes the address the bank redirected to.
        Dim lPresmerovanie As String = Microsoft.VisualBasic.Interaction.InputBox(authorization_endpoint, Text)
        Dim code As String = ApiTatrabanka.GetQueryParam(lPresmerovanie, "code")
        ' A cancelled dialog returns an empty string, so no code is found and the failure is
        ' logged.
        If String.IsNullOrEmpty(code) Then
            Logger?.ReportError("Autorizácia platby nebola dokončená.")
            Return (Nothing, Nothing, Nothing)
        End If
        Return (code, code_verifier, Nothing)
    End Function

    ''' <summary>
    ''' The order's payments as one SEPA batch (pain.001.001.03) for the bank's API: Item1 success, Item2 the error,
    ''' Item3 the document's text, Item4 the document. An instant payment is marked by the service level INST.
    ''' </summary>
    Public Shared Function VytvorXmlPreHromadnuPlatbu(prikazHB As PrikazHB, prikaz As tPrikazHlavicka, polozky As XPCollectionSun, okamzitaPlatba As Boolean) As (Boolean, String, String, XDocument)
        Try
            Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"
            Dim lPolozky As List(Of tPrikazPolozka) = polozky.Cast(Of tPrikazPolozka)().ToList()
            ' The control sum is the total of all item amounts and must match the sum of the
            ' transactions written below.
            Dim lSuma As Decimal = lPolozky.Sum(Function(p) p.Ciastka)
            ' The order number, a hyphen and a 14-digit local time stamp give an id that serves as
            ' both MsgId and PmtInfId.
            Dim lId As String = $"{prikaz.Cislo}-{Now:yyyyMMddHHmmss}"
            ' Amounts are written with two decimals and a dot whatever the user's culture, e.g.
            ' 1234.5 becomes "1234.50".
            Dim lSuma2 = Function(d As Decimal) d.ToString("0.00", Globalization.CultureInfo.InvariantCulture)
            Dim lPmtInf As New XElement(ns + "PmtInf",
                New XElement(ns + "PmtInfId", lId),
                New XElement(ns + "PmtMtd", "TRF"),
                New XElement(ns + "NbOfTxs", lPolozky.Count),
                New XElement(ns + "CtrlSum", lSuma2(lSuma)),
                New XElement(ns + "PmtTpInf", New XElement(ns + "SvcLvl", New XElement(ns + "Cd", If(okamzitaPlatba, "INST", "SEPA")))),
                New XElement(ns + "ReqdExctnDt", prikaz.DatumSplatnosti.ToString("yyyy-MM-dd")),
                New XElement(ns + "Dbtr", New XElement(ns + "Nm", prikaz.BankovyUcetOdkial.NazovBankovehoUctu)),
                New XElement(ns + "DbtrAcct", New XElement(ns + "Id", New XElement(ns + "IBAN", prikaz.BankovyUcetOdkial.IBAN.Replace(" ", "")))),
                New XElement(ns + "DbtrAgt", New XElement(ns + "FinInstnId", New XElement(ns + "BIC", prikaz.BankovyUcetOdkial.Swift))))
            For Each p As tPrikazPolozka In lPolozky
                lPmtInf.Add(New XElement(ns + "CdtTrfTxInf",
                    New XElement(ns + "PmtId", New XElement(ns + "EndToEndId", $"/VS{p.VariabilnySymbol}/SS{p.SpecifickySymbol}/KS{p.KonstantnySymbol}")),
                    New XElement(ns + "Amt", New XElement(ns + "InstdAmt", New XAttribute("Ccy", If(p.Mena?.KodMeny, "EUR")), lSuma2(p.Ciastka))),
                    New XElement(ns + "Cdtr", New XElement(ns + "Nm", p.BankovyUcetKam.NazovBankovehoUctu)),
                    New XElement(ns + "CdtrAcct", New XElement(ns + "Id", New XElement(ns + "IBAN", p.BankovyUcetKam.IBAN.Replace(" ", "")))),
                    New XElement(ns + "RmtInf", New XElement(ns + "Ustrd", p.Ucel))))
            Next
            Dim lDoc As New XDocument(New XDeclaration("1.0", "UTF-8", Nothing),
                New XElement(ns + "Document", New XElement(ns + "CstmrCdtTrfInitn",
                    New XElement(ns + "GrpHdr",
                        New XElement(ns + "MsgId", lId),
                        New XElement(ns + "CreDtTm", Now.ToString("yyyy-MM-ddTHH:mm:ss")),
                        New XElement(ns + "NbOfTxs", lPolozky.Count),
                        New XElement(ns + "CtrlSum", lSuma2(lSuma)),
                        New XElement(ns + "InitgPty", New XElement(ns + "Nm", prikaz.BankovyUcetOdkial.NazovBankovehoUctu))),
                    lPmtInf)))
            ' XDocument.ToString leaves out the declaration, so it is put in front of the text by
            ' hand.
            Return (True, "", lDoc.Declaration.ToString() & vbCrLf & lDoc.ToString(), lDoc)
        Catch ex As Exception
            Return (False, ex.Message, Nothing, Nothing)
        End Try
    End Function

End Class
