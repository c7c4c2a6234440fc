' Provides the edit form for a tCisHomeBank record, which holds the bank, own bank account,
' home-banking type, print type and the naming rules for generated files. The constructor binds
' each editor to a record property. The bank-account, bank and type lookups then keep each other
' consistent through change handlers. Those handlers run only while the shared flag UzNabehol is
' True; they clear it while pushing values into other editors so that no chain of handlers starts.
' Most edits end in UrobUkazku, which shows a sample file name built from the current settings by
' the shared SpracovanieSuboruVyrobHB instance.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Win.bEditBase
Imports ObneDor.Fw.Base.Systemove

Public Class EditCisHB
    Inherits _frmEditDetail
    ''' <summary>
    ''' VB runs field initializers after the base constructor call, so this cast sees the EditObject
    ''' set by the base constructor.
    ''' </summary>
    Dim EditCisHomeBank As tCisHomeBank = CType(EditObject, EcoSun.Data.tCisHomeBank)
    Dim EuroMena As EcoSun.Data.tMena
    ''' <summary>
    ''' These are rebuilt by zmenaUstavu on each bank change; the first set is created there before
    ''' InitProperties passes them to BindXpoLookup.
    ''' </summary>
    Dim lXPCollectionTypBH, lXPCollectiontypfrx As XPCollectionSun

    Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Public Sub New(EDP As Fw.Win.EditDetailParametre)

        MyBase.New(EDP)

        InitializeComponent()

        ' Bindings and database lookups are skipped in the designer, where no unit of work exists.
        If Not Fw.Base.Systemove.IsDesignMode Then
            'inicializacia pri ostrej premie
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Holds the selectable file-name masks that InitProperties loads into ComboBoxEditMaska.
    ''' </summary>
    Dim lPoleMasiek() As Object = DatoveFunkcieEcosun.dajPoleMaskHB()
    Dim _VlastanaOrganizacia As EcoSun.Data.tOrganizacia
    ''' <summary>
    ''' Lazily caches the own organization from the global settings, so it is read at most once per
    ''' form.
    ''' </summary>
    Private ReadOnly Property VlastanaOrganizacia() As EcoSun.Data.tOrganizacia
        Get
            If _VlastanaOrganizacia Is Nothing Then
                _VlastanaOrganizacia = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            End If
            Return _VlastanaOrganizacia
        End Get
    End Property

    Dim _VlastnyBankUcty As XpViewSun
    ''' <summary>
    ''' Lazily built view of bank accounts whose Organizacia matches the own organization's Oid, so
    ''' the account lookup offers only own accounts.
    ''' </summary>
    Public ReadOnly Property VlastnyBankUcty As XpViewSun
        Get
            If _VlastnyBankUcty Is Nothing Then
                _VlastnyBankUcty = New XpViewSun(EditUnitOfWork, GetType(EcoSun.Data.tBankovyUcet))
                _VlastnyBankUcty.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia = ?", VlastanaOrganizacia.Oid)
            End If
            Return _VlastnyBankUcty
        End Get
    End Property

    Private Sub InitProperties()
        ' Looks up the currency whose KodMeny is "Eur"; FindObject gives Nothing if no such record
        ' exists.
        EuroMena = CType(EditUnitOfWork.FindObject(GetType(EcoSun.Data.tMena), DevExpress.Data.Filtering.CriteriaOperator.Parse("KodMeny = ?", "Eur")), EcoSun.Data.tMena)

        BindXpoTextEdit(BTextEditIdHB, "IdHB")

        BindXpoTextEdit(BTextEditPopis, "Popis")

        BindXpoLookup(BLookUpEditPouzivatela, tUzivatel.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "Uzivatelsky!", New String() {tUzivatel.Fields.LoginMeno.PropertyName})

        BindXpoCheckEdit(BCheckEditpresCisloDoKonc, "CisloDoKoncovy")

        BindXpoLookup(BLookUpEditXpcKodBanky, "CelyNazov", New XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tBankovyUstav)), "BankUstav!", New String() {"Kod", "Nazov", "Skratka"})

        BindXpoLookupView(BLookUpEditXpcBankUcet, "IBANformat", VlastnyBankUcty, "BankovyUcet!", New String() {"IBANformat", "CisloUctu", "BankUstav.Kod", "Popis", "BankUstav.Nazov"}, 0)

        ' Uses the own organization as the parent object of the account lookup, matching the
        ' filter of VlastnyBankUcty.
        BLookUpEditXpcBankUcet.ParentObject = VlastanaOrganizacia

        ' Must run before the two bindings below, because it creates the collections they receive;
        ' without it they would bind to Nothing.
        zmenaUstavu()

        BindXpoLookup(BLookUpEditXpcTypHB, "CelyTypHB", lXPCollectionTypBH, "XTypHB!", New String() {"IdPorCislo", "IdTypeHB", "Popis"})

        BindXpoLookup(BLookUpEditXpcTlace, "CelyTypHB", lXPCollectiontypfrx, "XTypFRX!", New String() {"IdPorCislo", "IdTypeHB", "Popis"})

        BindXpoTextEdit(txthomedir, "HomeDirectory")

        BindXpoTextEdit(BTextEditKocSub, "KocovkaSub")

        BindXpoTextEdit(BTextEditNazSub, "NazovSuboru")

        BindXpoTextEdit(BCalcEditZacCislo, "ZacCisSub")
        BindXpoTextEdit(BCalcEditKoncCislo, "KonCisSub")

        BindXpoCheckEdit(BCheckEditVklDat, "VkladatDatum")

        BindXpoCheckEdit(BCheckEditNepouzivatDiakritiku, tCisHomeBank.Fields.NepouzivatDiakritiku.PropertyName)
        BindXpoCheckEdit(BCheckEditNezobrazovatRC, tCisHomeBank.Fields.NezobrazovatRodneCisla.PropertyName)
        BindXpoCheckEdit(BCheckEditNezobrazovatNazvyUctov, tCisHomeBank.Fields.NezobrazovatNazvyUctov.PropertyName)
        BindXpoCheckEdit(BCheckEditNezobrazovatAdresy, tCisHomeBank.Fields.NezobrazovatAdresy.PropertyName)

        BindXpoCheckEdit(BCheckEditNepovoleneZnaky, tCisHomeBank.Fields.OdstranitNepovoleneZnaky.PropertyName)

        BindXpoCheckEdit(BCheckEditAustrianFormat, "AustrianFormat")

        BindXpoCheckEdit(BCheckEditCisloPPvID, "OSCvID")
        BindXpoTextEdit(BTextEditInkasnyIdentifikator, "InkasnyIdentifikator")

        ' The OSCvID row is visible only when the application type is the eAplikaciaTyp value
        ' VenturaPay.
        If AplikaciaData.ROT.Aplikacia = Fw.Base.eAplikaciaTyp.VenturaPay Then
            lcCisloPPvID.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lcCisloPPvID.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Bound by hand with OnValidation, so MaskaSuboru is written when the combo validates, not
        ' on each change of its text.
        ComboBoxEditMaska.DataBindings.Add(New Binding("EditValue", EditCollection, "MaskaSuboru", True, DataSourceUpdateMode.OnValidation))

        ComboBoxEditMaska.Properties.Items.AddRange(lPoleMasiek)

        ' Outside debug mode these two layout items are hidden.
        If Not Fw.Base.Systemove.IsDebugMode Then
            LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem21.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Stays False until the form is shown, so values set during binding and initialisation fire no
    ''' handler logic; handlers also clear it while they set other editors.
    ''' </summary>
    Dim UzNabehol As Boolean = False
    ''' <summary>
    ''' Choosing an account makes the record's bank that account's bank and shows it in the bank
    ''' lookup; the flag is False then, so the bank handler does not clear the just-chosen account.
    ''' </summary>
    Private Sub BLookUpEditXpcBankUcet_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcBankUcet.EditValueChanged
        If UzNabehol Then
            UzNabehol = False

            If MaHodnotu(BLookUpEditXpcBankUcet.EditValueObject) Then

                If BLookUpEditXpcBankUcet.EditValue IsNot Nothing Then
                    EditCisHomeBank.BankovyUcet = CType(BLookUpEditXpcBankUcet.EditValueObject, EcoSun.Data.tBankovyUcet)
                End If

                If EditCisHomeBank.BankovyUcet IsNot Nothing Then
                    EditCisHomeBank.BankUstav = EditCisHomeBank.BankovyUcet.BankUstav

                    BLookUpEditXpcKodBanky.EditValue = EditCisHomeBank.BankUstav
                End If

                zmenaUstavu()
            End If

            UzNabehol = True
        End If
    End Sub

    ''' <summary>
    ''' With no bank the code "????" is used, so both filters match only types whose Kod is
    ''' literally "????".
    ''' </summary>
    Private Sub zmenaUstavu()
        Dim Kod As String = "????"

        If EditCisHomeBank.BankUstav IsNot Nothing Then
            Kod = EditCisHomeBank.BankUstav.Kod
        End If

        ' DruhHB "HB" selects the home-banking types and "PR" the print types for the same bank
        ' code.
        lXPCollectionTypBH = New XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tTypHomeBank), CriteriaOperator.Parse("Kod = ? And DruhHB = ?", Kod, "HB"))
        lXPCollectiontypfrx = New XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tTypHomeBank), CriteriaOperator.Parse("Kod = ? And DruhHB = ?", Kod, "PR"))

        BLookUpEditXpcTypHB.Properties.DataSource = lXPCollectionTypBH

        ' The first matching type is preselected; on an empty result the previous EditValue stays.
        ' Every caller runs this with UzNabehol False, so the preselection never triggers the
        ' default copying in the type handler.
        If lXPCollectionTypBH.Count > 0 Then
            BLookUpEditXpcTypHB.EditValue = lXPCollectionTypBH(0)
        End If

        BLookUpEditXpcTlace.Properties.DataSource = lXPCollectiontypfrx

        If lXPCollectiontypfrx.Count > 0 Then
            BLookUpEditXpcTlace.EditValue = lXPCollectiontypfrx(0)
        End If
    End Sub

    ''' <summary>
    ''' A new bank clears the account, since the old account belonged to the previous bank, and then
    ''' reloads the type lists for the new bank code.
    ''' </summary>
    Private Sub BLookUpEditXpcKodBanky_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcKodBanky.EditValueChanged
        If UzNabehol Then
            UzNabehol = False

            If MaHodnotu(BLookUpEditXpcKodBanky.EditValue) Then

                If BLookUpEditXpcKodBanky.EditValue IsNot Nothing Then
                    EditCisHomeBank.BankUstav = CType(BLookUpEditXpcKodBanky.EditValue, EcoSun.Data.tBankovyUstav)
                End If

                If EditCisHomeBank.BankUstav IsNot Nothing Then
                    EditCisHomeBank.BankovyUcet = Nothing

                    BLookUpEditXpcBankUcet.EditValue = EditCisHomeBank.BankovyUcet
                End If

                zmenaUstavu()
            End If

            UzNabehol = True
        End If
    End Sub

    ''' <summary>
    ''' Right click loads banks from the Banky XML file if it exists, then creates home-banking
    ''' types regardless; left click lists all types; middle click opens the currently chosen type,
    ''' both read-only.
    ''' </summary>
    Private Sub BSimpleButtonRezijnyPausal_MouseDown(sender As Object, e As MouseEventArgs) Handles BSimpleButtonRezijnyPausal.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim lStringPath As String = AplikaciaData.DajDefDataXml("Banky", Fw.Base.EnumDefDir.AplikacnaData, "xml")
            If My.Computer.FileSystem.FileExists(lStringPath) Then
                DatoveFunkcieEcosun.VytvorBankoveUstavy(AplikaciaData, lStringPath)
            End If

            DatoveFunkcieEcosun.VytvorTypeHB(AplikaciaData)

            Info.Oznam(My.Resources.Resources.Pro_EditCisHB_DorovnalSomCiselnikyDoTypovHB)
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            AplikaciaWin.ZobrazGridZaTypTabuly(AplikaciaWin, GetType(EcoSun.Data.tTypHomeBank), EditMod.Prezeranie)
        ElseIf e.Button = System.Windows.Forms.MouseButtons.Middle Then
            If EditCisHomeBank.XTypHB IsNot Nothing Then
                AplikaciaWin.MainForm.SpustEditOknoEditObj(EditCisHomeBank.XTypHB, , AplikaciaWin, oPomocnyObjekt, EditMod.Prezeranie)
            End If
        End If
    End Sub

    Private Sub cmdAdresarSablony_Click(sender As Object, e As EventArgs) Handles cmdAdresarSablony.Click
        ' HomeDirectory is a property passed ByRef, so VB writes the parameter's final value back
        ' to it after the call.
        PreverAdresar(EditCisHomeBank.HomeDirectory, txthomedir)
    End Sub

    ''' <summary>
    ''' The dialog starts at the current path, or the desktop when it is empty. On Cancel the
    ''' parameter is unchanged, so the write-back stores the old value again.
    ''' </summary>
    Private Sub PreverAdresar(ByRef cestaKtoru As String, kdetext As bTextEdit)
        Dim selectJeden As New FolderBrowserDialog()
        Dim path As String = String.Empty

        selectJeden.RootFolder = Environment.SpecialFolder.Desktop

        If String.IsNullOrEmpty(cestaKtoru) Then
            selectJeden.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
        Else
            selectJeden.SelectedPath = cestaKtoru
        End If

        selectJeden.Description = My.Resources.Resources.Pro_EditCisHB_PriecinokPreGenerSuborov

        ' The return value of this call is not used here.
        lSpracovanieSuboruVyrobHB.preveAdresar(selectJeden.SelectedPath)

        If selectJeden.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            kdetext.EditValue = selectJeden.SelectedPath
            kdetext.Focus()
            cestaKtoru = kdetext.EditValue.ToString
        End If
    End Sub

    ''' <summary>
    ''' Picking a type copies its file name, extension and mask into the record and editors only
    ''' when they are non-empty, so empty values on the type keep the user's values. The date,
    ''' number-in-extension and foreign flags are always copied.
    ''' </summary>
    Private Sub BLookUpEditXpcTypHB_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcTypHB.EditValueChanged
        If UzNabehol Then
            UzNabehol = False

            If MaHodnotu(BLookUpEditXpcTypHB.EditValue) Then

                If BLookUpEditXpcTypHB.EditValue IsNot Nothing Then
                    EditCisHomeBank.XTypHB = CType(BLookUpEditXpcTypHB.EditValue, EcoSun.Data.tTypHomeBank)

                    If EditCisHomeBank.XTypHB IsNot Nothing Then

                        If Not String.IsNullOrEmpty(EditCisHomeBank.XTypHB.NazovSuboru) Then
                            EditCisHomeBank.NazovSuboru = EditCisHomeBank.XTypHB.NazovSuboru

                            BTextEditNazSub.EditValue = EditCisHomeBank.XTypHB.NazovSuboru
                        End If

                        If Not String.IsNullOrEmpty(EditCisHomeBank.XTypHB.KocovkaSub) Then
                            EditCisHomeBank.KocovkaSub = EditCisHomeBank.XTypHB.KocovkaSub

                            BTextEditKocSub.EditValue = EditCisHomeBank.XTypHB.KocovkaSub
                        End If

                        If Not String.IsNullOrEmpty(EditCisHomeBank.XTypHB.MaskaSuboru) Then
                            EditCisHomeBank.MaskaSuboru = EditCisHomeBank.XTypHB.MaskaSuboru

                            ComboBoxEditMaska.EditValue = EditCisHomeBank.XTypHB.MaskaSuboru
                        End If

                        EditCisHomeBank.VkladatDatum = EditCisHomeBank.XTypHB.VkladatDatum

                        BCheckEditVklDat.EditValue = EditCisHomeBank.XTypHB.VkladatDatum

                        EditCisHomeBank.CisloDoKoncovy = EditCisHomeBank.XTypHB.CisloDoKoncovy

                        BCheckEditpresCisloDoKonc.EditValue = EditCisHomeBank.XTypHB.CisloDoKoncovy

                        EditCisHomeBank.Zahranicna = EditCisHomeBank.XTypHB.Zahranicna
                    End If
                End If
            End If

            ' The flag is restored before the preview, so the editors set above raise no repeated
            ' preview refreshes and only this single one runs.
            UzNabehol = True

            UrobUkazku()
        End If
    End Sub

    ''' <summary>
    ''' One instance serves the preview, the directory check and the test write.
    ''' </summary>
    Dim lSpracovanieSuboruVyrobHB As New Win.SpracovanieSuboruVyrobHB(True)

    Sub UrobUkazku()
        ' The sample name is computed from the record's current property values, so handlers must
        ' update the record before calling this.
        Dim nazov As String = lSpracovanieSuboruVyrobHB.NajdiVolnySubor(EditCisHomeBank, True, False)
        BTextEditUkazka.EditValue = nazov
    End Sub

    Private Sub BTextEditNazSub_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditNazSub.EditValueChanged
        If UzNabehol Then
            ' A Nothing or non-string value is ignored and the record keeps its old name.
            If TypeOf BTextEditNazSub.EditValue Is String Then
                EditCisHomeBank.NazovSuboru = BTextEditNazSub.EditValue.ToString
                UrobUkazku()
            End If
        End If
    End Sub

    Private Sub ComboBoxEditMaska_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEditMaska.SelectedIndexChanged

        If UzNabehol Then
            If MaHodnotu(ComboBoxEditMaska.EditValue) Then
                EditCisHomeBank.MaskaSuboru = ComboBoxEditMaska.EditValue.ToString
                UrobUkazku()
            End If
        End If
    End Sub

    Private Sub BTextEditKocSub_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditKocSub.EditValueChanged
        If UzNabehol Then
            If TypeOf BTextEditKocSub.EditValue Is String Then
                ' An emptied extension is reset to "TXT". That assignment raises this handler
                ' again, which stores "TXT" and refreshes the preview; the outer call then does
                ' the same once more.
                If String.IsNullOrEmpty(BTextEditKocSub.EditValue.ToString) Then
                    BTextEditKocSub.EditValue = "TXT"
                End If
                EditCisHomeBank.KocovkaSub = BTextEditKocSub.EditValue.ToString

                UrobUkazku()
            End If

        End If

    End Sub

    Private Sub BCheckEditpresCisloDoKonc_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditpresCisloDoKonc.CheckedChanged
        If UzNabehol Then

            ' The check editor's value is converted to Boolean and stored before the preview is
            ' rebuilt.
            EditCisHomeBank.CisloDoKoncovy = CType(BCheckEditpresCisloDoKonc.EditValue, Boolean)
            UrobUkazku()

        End If
    End Sub

    Private Sub BCheckEditVklDat_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVklDat.CheckedChanged
        If UzNabehol Then

            EditCisHomeBank.VkladatDatum = CType(BCheckEditVklDat.EditValue, Boolean)
            UrobUkazku()
        End If
    End Sub

    Private Sub BTextEditZacCislo_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditZacCislo.EditValueChanged
        If UzNabehol Then
            ' MaHodnotu guards the conversion, so an empty editor leaves ZacCisSub unchanged; the
            ' value is converted to Int32 before storing.
            If MaHodnotu(BTextEditZacCislo.EditValue) Then
                EditCisHomeBank.ZacCisSub = CType(BTextEditZacCislo.EditValue, System.Int32)
                UrobUkazku()
            End If

        End If
    End Sub

    Private Sub BCalcEditKoncCis_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditKoncCis.EditValueChanged
        If UzNabehol Then
            ' Same guard and Int32 conversion as the start number, applied to KonCisSub.
            If MaHodnotu(BCalcEditKoncCis.EditValue) Then
                EditCisHomeBank.KonCisSub = CType(BCalcEditKoncCis.EditValue, System.Int32)
                UrobUkazku()
            End If

        End If
    End Sub

    Private Sub EditCisHB_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Fw.Base.Systemove.IsDesignMode Then

            ' Enables all change handlers only now, after every binding and preselection has
            ' settled, then shows the first preview.
            UzNabehol = True
            UrobUkazku()
        End If

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Writes a test file from the record's settings with the text "co".
        lSpracovanieSuboruVyrobHB.ZapisDoSuboru(EditCisHomeBank, "co", False, False, False, String.Empty)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ' Explorer is opened only when the directory check on HomeDirectory returns True.
        If lSpracovanieSuboruVyrobHB.preveAdresar(EditCisHomeBank.HomeDirectory) Then
            Process.Start("explorer.exe", EditCisHomeBank.HomeDirectory)
        End If
    End Sub

    ''' <summary>
    ''' Although named for value changes, this handler reacts to clicks, so clicking the sample
    ''' field recomputes the name.
    ''' </summary>
    Private Sub BTextEditUkazka_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditUkazka.Click
        UrobUkazku()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the base form's reset routine.
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
