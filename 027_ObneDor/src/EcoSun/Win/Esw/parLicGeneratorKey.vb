' A licence key generator panel: it takes a licence request string, decodes it through the parent
' form's shared WinLicencie object, and shows the decoded organisation, database and contact data.
' The request string can come from a stored request, a stored licence list entry, a .SunLic file,
' the clipboard or manual entry. From that string, the PocetDni day count and a start date, it
' produces an activation key. The Load handler must run first, because it sets uow, Editobject and
' lText_XML, which every other handler reads. Each decode copies the result into Editobject,
' rebuilds the parent's licence tree and re-evaluates the parent's OK button.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esw
Public Class parLicGeneratorKey
    Inherits _parEcoSun

    ''' <summary>
    ''' The ParamParEcoSun passed in supplies the organisation, an optional request
    ''' (otLicencieZiadost) and an optional list entry (otLicencieZoznam); these decide which mode
    ''' Load sets up.
    ''' </summary>
    Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Function Validator() As Boolean
        ' Validation is delegated to the parent form, which must be a ParametreBase or the CType
        ' throws.
        Return CType(Me.ParentForm, ParametreBase).PreverLicencie(False, CType(0, ObneDor.Fw.Base.eAplikaciaTyp))
    End Function

#Region "parametre formy a XPCollection"
    ''' <summary>
    ''' Holds the organisation currently shown in BLinkLabelOrg; obnovOrg and the link handler
    ''' overwrite it from the decoded licence data.
    ''' </summary>
    Private lNastvenaOrganizacia As tOrganizacia
    Private Editobject As tLicencie = Nothing
    Private uow As UnitOfWorkEcoSun

    Private _xpcLicencie As XPCollectionSun(Of tLicencie)
    ''' <summary>
    ''' Created lazily on first read, over uow, so it must not be read before Load has set uow.
    ''' </summary>
    Private ReadOnly Property xpcLicencie() As XPCollectionSun(Of tLicencie)
        Get
            If _xpcLicencie Is Nothing Then
                _xpcLicencie = New XPCollectionSun(Of tLicencie)(uow)
            End If
            Return _xpcLicencie
        End Get
    End Property

    Private oaplikaciadata As AplikaciaDataEcosun
    ''' <summary>
    ''' The WinLicencie instance is owned by the parent form and is shared with it; every decode and
    ''' key generation changes the parent's copy.
    ''' </summary>
    Private lText_XML As WinLicencie

#End Region

#Region "Overrides"

    ''' <summary>
    ''' The Date is passed ByRef, so when a property such as StartDatum is given, VB writes the new
    ''' value back to that property after the call. An unset Date has year 1 and is replaced with
    ''' Now; the True return tells callers that the date editor needs refreshing.
    ''' </summary>
    Private Function NastavStartDatumAkNieje(ByRef lEditobjectStartDatum As Date) As Boolean
        If lEditobjectStartDatum.Equals(DBNull.Value) = True Or
            IsDate(lEditobjectStartDatum) = False Or
                        lEditobjectStartDatum.Year = 1 Then
            lEditobjectStartDatum = Now()
            Return True
        End If
        Return False
    End Function

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then

            Me.BSimpleButton5.Text = "Zobraziť licencie"

            ' Editobject's session is reused as the unit of work, so Editobject, the lazy
            ' collection and new tLicencie objects in RozkodujRetazec share one session.
            Me.uow = CType(Me.NastaveniaLicencie.Session, UnitOfWorkEcoSun)

            Editobject = Me.NastaveniaLicencie

            Me.oaplikaciadata = CType(Me.uow.AplikaciaData, AplikaciaDataEcosun)

            lNastvenaOrganizacia = Me.oParamParEcoSun.lOrganizacia

            lText_XML = (CType(Me.ParentForm, ParametreBase).lText_XML)
            BMemoEdit1.Text = lText_XML.LicencnyXml

            BMemoEditKluc.Text = lText_XML.LicencnyKluc

            ' The generate button, day count and start date are usable only when the shared
            ' WinLicencie already holds loaded XML.
            If lText_XML.NacitaneXml = True Then
                Me.BSimpleButtonGenKey.Enabled = True
                Me.BSpinEditPocDni.Enabled = True
                Me.BDateEditStartDate.Enabled = True
            Else
                Me.BSimpleButtonGenKey.Enabled = False
                Me.BSpinEditPocDni.Enabled = False
                Me.BDateEditStartDate.Enabled = False
            End If

            ' Two-way binding: changing the spin editor writes PocetDni into Editobject, which is
            ' where the key generation reads the day count.
            Me.BSpinEditPocDni.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "PocetDni", True))

            ' The start date matters only for a positive day count; for example, 30 enables the
            ' date editor and 0 disables it.
            If Me.BSpinEditPocDni.EditValue > 0 Then
                Me.BDateEditStartDate.Enabled = True
            Else
                Me.BDateEditStartDate.Enabled = False
            End If

            Me.UEditSearchDovod.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "DovodS", True))

            ' Request mode: the request text replaces the memo, request-only layout items are
            ' shown and manual-entry items are hidden, the text is decoded, and the request's
            ' StartDatum is defaulted to Now if unset before it is shown.
            If Not oParamParEcoSun.otLicencieZiadost Is Nothing Then
                BMemoEdit1.Text = oParamParEcoSun.otLicencieZiadost.TextLic.Trim
                LayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem15.Visibility = LayoutControlItem13.Visibility
                lText_XML.otLicencieZiadost = oParamParEcoSun.otLicencieZiadost
                LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem14.Visibility = LayoutControlItem11.Visibility
                LayoutControlItem8.Visibility = LayoutControlItem11.Visibility
                ' Decoding runs before the start date is set, because RozkodujRetazec overwrites
                ' Editobject with the decoded licence values.
                RozkodujRetazec()
                NastavStartDatumAkNieje(oParamParEcoSun.otLicencieZiadost.StartDatum)
                BDateEditStartDate.EditValue = oParamParEcoSun.otLicencieZiadost.StartDatum
                ' Space(110) pads the group caption so the request ID sits well to the right of
                ' the existing title.
                LayoutControlGroup3.Text = LayoutControlGroup3.Text & Space(110) & "Žiadosť ID: " & oParamParEcoSun.otLicencieZiadost.IdZiadosti
            Else
                'tu bude default start podla objektu tLic.Start
                NastavStartDatumAkNieje(Editobject.StartDatum)
                BDateEditStartDate.EditValue = Editobject.StartDatum
            End If

            ' List mode shows a saved licence read-only: nothing is decoded, and lText_XML's
            ' loaded data is filled field by field from the stored record.
            If oParamParEcoSun.JeNacitanazZoznamu Then
                LayoutControlItem14.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem8.Visibility = LayoutControlItem14.Visibility
                LayoutControlItem6.Visibility = LayoutControlItem14.Visibility
                LayoutControlItem11.Visibility = LayoutControlItem14.Visibility
                LayoutControlItem12.Visibility = LayoutControlItem14.Visibility

                Me.BSpinEditPocDni.Properties.ReadOnly = True
                Me.BDateEditStartDate.Properties.ReadOnly = True
                Me.BMemoEdit1.Text = oParamParEcoSun.otLicencieZoznam.TextLic
                Me.BMemoEdit1.Properties.ReadOnly = True

                lText_XML.PrepareParam()
                lText_XML.oNacitaneDataLic.Organizacia = oParamParEcoSun.otLicencieZoznam.Partner
                lText_XML.oNacitaneDataLic.TypDb = oParamParEcoSun.otLicencieZoznam.TypDb
                lText_XML.oNacitaneDataLic.Dovod = oParamParEcoSun.otLicencieZoznam.DovodS
                ' This also writes PocetDni through the binding and raises
                ' BSpinEditPocDni_EditValueChanged, which clears the key and timestamp, so the
                ' stored key and date are assigned only after it.
                Me.BSpinEditPocDni.EditValue = oParamParEcoSun.otLicencieZoznam.PocetDni
                lText_XML.oNacitaneDataLic.ServerName = oParamParEcoSun.otLicencieZoznam.ServerName
                lText_XML.oNacitaneDataLic.DbName = oParamParEcoSun.otLicencieZoznam.DbName
                Me.BMemoEditKluc.EditValue = oParamParEcoSun.otLicencieZoznam.AktivacnyKluc
                BTextEditDatCas.EditValue = oParamParEcoSun.otLicencieZoznam.DatumZapisu
                Me.BTextEditDovod.EditValue = oParamParEcoSun.otLicencieZoznam.DovodText
                Me.UEditSearchDovod.Enabled = False

            End If
            ' Runs in every mode so that the labels reflect whatever lText_XML now holds.
            obnovOrg(lText_XML)

            If TypeOf Me.ParentForm Is ParaKeyGen Then
                Dim oParaKeyGen As ParaKeyGen = CType(Me.ParentForm, ParaKeyGen)
                ' When the parent asks for a new key, the old key and timestamp are cleared and
                ' the existing request text is decoded again, so a fresh key can be made from it.
                If oParaKeyGen.generujemNovyZDP Then
                    Me.BMemoEditKluc.Text = ""
                    Me.BTextEditDatCas.EditValue = Nothing
                    If Not String.IsNullOrEmpty(Me.BMemoEdit1.Text) Then
                        RozkodujRetazec()
                    End If
                End If
            End If

        End If

        jeNiecoukladat()

    End Sub

#End Region

#Region "Kody"

    ''' <summary>
    ''' Returns an empty string if the dialog is cancelled or the chosen file no longer exists;
    ''' otherwise it returns the whole file content and shows a notice naming the file.
    ''' </summary>
    Private Function ReadLicFrom() As String
        Dim licXml As String = ""

        Dim lSubor As New OpenFileDialog
        lSubor.Title = "Vyberte cestu odkiaľ sa má načítať licenčný súbor " & DataLicencie.SunLicFileName

        lSubor.InitialDirectory = "C:\"
        lSubor.Filter = "File(*.SunLic)|*.SunLic"
        lSubor.FileName = DataLicencie.SunLicFileName
        lSubor.FilterIndex = 2
        lSubor.RestoreDirectory = True
        If lSubor.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim oReadFile As String = lSubor.FileName
            If Global.ObneDor.My.Computer.FileSystem.FileExists(oReadFile) = True Then
                Dim ostred As New IO.StreamReader(oReadFile)
                licXml = ostred.ReadToEnd
                ostred.Close()
                ostred.Dispose()
                ObneDor.Fw.Win.Info.Oznam({"Licencie boli načítané zo súboru " & lSubor.FileName})
            End If
        End If

        Return licXml

    End Function

    ''' <summary>
    ''' Loading a file always discards the shown key and timestamp; decoding is skipped when nothing
    ''' was read, which leaves the memo empty.
    ''' </summary>
    Private Sub BSimpleButton2_Click_1(sender As Object, e As EventArgs) Handles BSimpleButtonReadLic.Click
        Dim licxml As String = ReadLicFrom()
        BMemoEdit1.Text = licxml
        BMemoEditKluc.Text = ""
        BTextEditDatCas.EditValue = Nothing
        If String.IsNullOrEmpty(licxml) = False Then
            RozkodujRetazec()
        End If
    End Sub

    ''' <summary>
    ''' Decodes the memo text into lText_XML, then copies the decoded licence into the bound
    ''' Editobject with PrelozZObjektuDo. The parent's licence tree and its visibility are rebuilt
    ''' from GenNoveLicencie, and the decoded organisation is pushed into oParamParEcoSun. Key
    ''' generation is allowed only while the memo is non-empty.
    ''' </summary>
    Private Sub RozkodujRetazec()
        Dim Nastavenialic As tLicencie = New tLicencie(uow)
        lText_XML.ReadLicString(BMemoEdit1.Text)

        ' The tLicencie built on the line above is replaced by the object that ReadLic returns;
        ' only that returned object is copied into Editobject.
        Nastavenialic = lText_XML.ReadLic

        Me.oParamParEcoSun.lOrganizacia = Me.lText_XML.oNacitaneDataLic.Organizacia

        Dim oEditobject As XPObjectObneDor = Editobject
        Dim oNastavenialic As XPObjectObneDor = Nastavenialic
        DataLicencie.PrelozZObjektuDo(oEditobject, oNastavenialic, False)

        CType(Me.ParentForm, ParametreBase).NastavLicencieStromu(Me.lText_XML.GenNoveLicencie)
        CType(Me.ParentForm, ParametreBase).NastavViditelnostStromu()

        obnovOrg(lText_XML)
        ' Any earlier generation time no longer matches the newly decoded request, so it is
        ' cleared.
        BTextEditDatCas.EditValue = Nothing

        If String.IsNullOrEmpty(BMemoEdit1.Text) Then
            BSimpleButtonGenKey.Enabled = False
            Me.BSpinEditPocDni.Enabled = False
        Else
            Me.BSpinEditPocDni.Enabled = True
            BSimpleButtonGenKey.Enabled = True
        End If

        jeNiecoukladat()

    End Sub

    ''' <summary>
    ''' OK is disabled first and re-enabled only when decoded data with an organisation exists and
    ''' the panel is not showing a stored list entry. The parent must be a ParaKeyGen, or the CType
    ''' throws.
    ''' </summary>
    Private Sub jeNiecoukladat()
        CType(Me.ParentForm, ParaKeyGen).cmdOK.Enabled = False
        If Not lText_XML.oNacitaneDataLic Is Nothing Then
            If Not lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
                If oParamParEcoSun.JeNacitanazZoznamu = False Then
                    CType(Me.ParentForm, ParaKeyGen).cmdOK.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the organisation link, database fields and contacts from the decoded data. It
    ''' returns early, with the link emptied, when there is nothing decoded.
    ''' </summary>
    Private Sub obnovOrg(ByVal lText_XML As WinLicencie)

        'ak je  licenčný retazec neplatny  nezmazala sa organizacia
        Me.BLinkLabelOrg.Text = ""
        If lText_XML Is Nothing Then
            Exit Sub
        End If

        If lText_XML.oNacitaneDataLic Is Nothing Then
            Exit Sub
        End If

        lNastvenaOrganizacia = lText_XML.oNacitaneDataLic.Organizacia

        Me.BTextEditTypDB.Text = lText_XML.oNacitaneDataLic.TypDb.ToString
        Me.BTextEditDBname.Text = lText_XML.oNacitaneDataLic.DbName
        Me.BTextEditServer.Text = lText_XML.oNacitaneDataLic.ServerName
        ' The pre-ICO row appears only when the decoded licence carries a value; otherwise it is
        ' hidden and its text box keeps its previous content.
        If String.IsNullOrEmpty(lText_XML.oNacitaneDataLic.preICO) Then
            LayoutControlItemPreIco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItemPreIco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BTextEditPreICO.Text = lText_XML.oNacitaneDataLic.preICO
        End If

        ' Contacts come from the request when there is one; otherwise they come from the
        ' organisation's Telefon and Mail records, each only if present.
        If Not oParamParEcoSun.otLicencieZiadost Is Nothing Then
            Me.BTextEditDovod.EditValue = oParamParEcoSun.otLicencieZiadost.Dovod
            Me.BTextEditTelefon.EditValue = oParamParEcoSun.otLicencieZiadost.Telefon
            Me.BTextEditEMAIL.EditValue = oParamParEcoSun.otLicencieZiadost.Email
        Else
            If Not lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
                If Not lText_XML.oNacitaneDataLic.Organizacia.Telefon Is Nothing Then
                    Me.BTextEditTelefon.EditValue = lText_XML.oNacitaneDataLic.Organizacia.Telefon.Cislo
                End If
                If Not lText_XML.oNacitaneDataLic.Organizacia.Mail Is Nothing Then
                    Me.BTextEditEMAIL.EditValue = lText_XML.oNacitaneDataLic.Organizacia.Mail.Cislo
                End If
            End If

        End If

        If Not lNastvenaOrganizacia Is Nothing Then

            ' OrganizaciaOK: -1 leaves the link empty, 2 shows it with a red caption (the
            ' organisation is not matched), and any other value shows it in the normal colour.
            If Not lText_XML.oNacitaneDataLic.OrganizaciaOK = -1 Then
                If lText_XML.oNacitaneDataLic.OrganizaciaOK = 2 Then
                    LayoutControlItem2.AppearanceItemCaption.ForeColor = Color.Red
                    LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
                Else
                    LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = False
                End If
                Me.BLinkLabelOrg.Text = lNastvenaOrganizacia.Nazov & " (" & lNastvenaOrganizacia.ICO & ")"

            Else
                Me.BLinkLabelOrg.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the key from the trimmed request string, Editobject.PocetDni and the start date, then
    ''' shows the key and the generation time.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenKey.Click
        Dim getStr As String = Me.BMemoEdit1.Text.TrimEnd.TrimStart
        Dim getMd5HashEncryptKey As String

        If String.IsNullOrEmpty(getStr) Then
            Info.Vystraha({"Zadajte aktivačný retazec"})
            Exit Sub
        End If

        'generovanie od dnesneho dna ak nieje start!!

        If Not oParamParEcoSun.otLicencieZiadost Is Nothing Then
            If NastavStartDatumAkNieje(oParamParEcoSun.otLicencieZiadost.StartDatum) = True Then
                BDateEditStartDate.EditValue = oParamParEcoSun.otLicencieZiadost.StartDatum
            End If
        Else
            If NastavStartDatumAkNieje(Editobject.StartDatum) = True Then
                BDateEditStartDate.EditValue = Editobject.StartDatum
            End If
        End If

        ' The date editor is the source of truth for the start date: whatever the user picked
        ' overwrites Editobject.StartDatum before generation.
        Editobject.StartDatum = DirectCast(BDateEditStartDate.EditValue, Date)

        getMd5HashEncryptKey = lText_XML.GenerujKluc(getStr, Editobject.PocetDni, Editobject.StartDatum)
        'generuje sa aj formular licencií
        lText_XML.GenerujKluc(getStr, -1, Now)

        BTextEditDatCas.EditValue = Now

        ' Setting the key raises BMemoEditKluc_EditValueChanged, which copies the request memo to
        ' the clipboard outside list mode.
        Me.BMemoEditKluc.Text = getMd5HashEncryptKey


    End Sub

    ''' <summary>
    ''' Decoding runs even when the clipboard holds no text, so in that case the current memo
    ''' content is decoded again.
    ''' </summary>
    Private Sub PastFromClipboard()

        If Clipboard.ContainsText Then
            BMemoEdit1.Text = Clipboard.GetText.TrimEnd.TrimStart
        End If
        RozkodujRetazec()

    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        PastFromClipboard()
    End Sub

    ''' <summary>
    ''' Links the decoded organisation to a stored one. When OrganizaciaOK is 2, the user either
    ''' creates a new organisation (ICO and name from the licence, committed in its own unit of
    ''' work) or picks an existing one, whose empty ICO is filled from the licence. The chosen
    ''' organisation is then opened modally for editing.
    ''' </summary>
    Private Sub BLinkLabelOrg_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelOrg.LinkClicked

        If Me.lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
            Exit Sub
        End If

        Dim objectOrg As tOrganizacia = Nothing
        If Me.lText_XML.oNacitaneDataLic.OrganizaciaOK = 2 Then
            If Info.Yn({"Chete vytvoriť novu (ANO), alebo vybrať existujúcu (NIE) !"}) Then
                'vytovorí sa prazdna a nastaví sa len ICo a mno vydriekne ak chce pre vyplnenie
                Dim uowNew As New UnitOfWorkEcoSun(oaplikaciadata)
                objectOrg = New tOrganizacia(uowNew)
                objectOrg.ICO = Me.lText_XML.oNacitaneDataLic.Organizacia.ICO
                objectOrg.Nazov = Me.lText_XML.oNacitaneDataLic.Organizacia.Nazov
                uowNew.CommitChanges()

            Else

                'tu sa otvori vyberane okno organizacii
                Dim EditUow As Fw.Data.UnitOfWorkSun = New UnitOfWorkSun(oaplikaciadata)
                Dim txxxx As VyberZGriduPriamo = New VyberZGriduPriamo(CType(Me.ParentForm, ParametreBase).AplikaciaWin, GetType(tOrganizacia), objectOrg)
                txxxx.zobrazOkno("")
                If Not txxxx.HlavnyEditObjekt Is Nothing Then
                    objectOrg = CType(txxxx.HlavnyEditObjekt, tOrganizacia)
                    'ak je prazdne vyplnime ak nieje porovna sa
                    If String.IsNullOrEmpty(objectOrg.ICO) Then
                        objectOrg.ICO = Me.lText_XML.oNacitaneDataLic.Organizacia.ICO
                        CType(objectOrg.Session, UnitOfWorkEcoSun).CommitChanges()
                    End If

                End If
            End If
        Else
            objectOrg = Me.lText_XML.oNacitaneDataLic.Organizacia
        End If


        If Not objectOrg Is Nothing Then
            Dim lVytvorenyObj As XPObjectObneDor = Nothing
            ObneDor.Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(objectOrg, Nothing, CType(Me.ParentForm, ParametreBase).AplikaciaWin, Nothing, Fw.Win.EditMod.Modal, GetType(tOrganizacia), lVytvorenyObj, "", Nothing, Nothing, Nothing, True)
            objectOrg.Reload()
        End If

        ' A match is accepted only when the ICOs are equal. For example, licence ICO 123 and
        ' picked ICO 123 set OrganizaciaOK to 1 and adopt the picked object; a picked ICO of 456
        ' only shows a warning and leaves the state at 2.
        If Me.lText_XML.oNacitaneDataLic.OrganizaciaOK = 2 AndAlso Not objectOrg Is Nothing Then 'OrganizaciaOK je nastaveny len vtedy ked relacia alebo nevedel najst prepojenie (napriklad vo vygeneravanj storne) ked prepojil tak je nastavene 1
            If Not String.IsNullOrEmpty(objectOrg.ICO) AndAlso objectOrg.ICO.Equals(Me.lText_XML.oNacitaneDataLic.Organizacia.ICO) Then
                Me.lText_XML.oNacitaneDataLic.OrganizaciaOK = 1
                Me.lText_XML.oNacitaneDataLic.Organizacia = objectOrg
                Me.lText_XML.IcoOrg = objectOrg.ICO
                lNastvenaOrganizacia = objectOrg
                'hotovo vybrana organizacia sa zhoduje s aktivacnau a synchronizuje sa
            Else
                Info.Vystraha({"Nezhoda IČO firmy z aktivacie je " & Me.lText_XML.oNacitaneDataLic.Organizacia.ICO & " vybrali ste " & objectOrg.Nazov & " (" & objectOrg.ICO & ")"})
            End If
        End If

        ' The decoded organisation is reloaded so that edits made in the modal window are shown by
        ' obnovOrg.
        CType(Me.lText_XML.oNacitaneDataLic.Organizacia, DevExpress.Xpo.XPBaseObject).Reload()
        obnovOrg(lText_XML)


    End Sub

    ''' <summary>
    ''' Any change in the day count makes the shown key and timestamp stale, so both are cleared.
    ''' The start date is enabled only for a positive count.
    ''' </summary>
    Private Sub BSpinEditPocDni_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditPocDni.EditValueChanged

        Me.BMemoEditKluc.Text = ""
        Me.BTextEditDatCas.EditValue = Nothing
        If Me.BSpinEditPocDni.EditValue > 0 Then
            Me.BDateEditStartDate.Enabled = True
        Else
            Me.BDateEditStartDate.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Double-click pastes and decodes, but only when the panel shows neither a request nor a
    ''' stored list entry.
    ''' </summary>
    Private Sub BMemoEdit1_DoubleClick(sender As Object, e As EventArgs) Handles BMemoEdit1.DoubleClick
        'ak ide o ziadojst v zobrazení tickets nedovolí to prepisovať memo
        If Not oParamParEcoSun.otLicencieZiadost Is Nothing Then
            Exit Sub
        End If

        If oParamParEcoSun.JeNacitanazZoznamu = False Then
            PastFromClipboard()
        End If

    End Sub

    Private rucnyzapis As Boolean = False

    ''' <summary>
    ''' Toggles manual entry. The first click empties and unlocks the memo for typing; the next
    ''' click locks it, trims it and decodes what was typed.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRucne.Click
        rucnyzapis = Not rucnyzapis
        If rucnyzapis Then
            Me.BSimpleButtonRucne.Text = "Aktualizovať licencie"
            Me.BMemoEdit1.Text = ""
            Me.BMemoEdit1.Properties.ReadOnly = False
            Me.BMemoEdit1.Focus()
        Else
            Me.BSimpleButtonRucne.Text = "Zadať manuálne"
            Me.BMemoEdit1.Properties.ReadOnly = True
            Me.BMemoEdit1.Text = BMemoEdit1.Text.TrimStart.TrimEnd

            RozkodujRetazec()

        End If

    End Sub

    ''' <summary>
    ''' The clipboard is filled only with a non-empty memo, because Clipboard.SetText throws on an
    ''' empty string.
    ''' </summary>
    Private Sub BMemoEditKluc_EditValueChanged(sender As Object, e As EventArgs) Handles BMemoEditKluc.EditValueChanged
        'ak je naetovane zo zoznamu licencii netreba zapisovat do clipbpard
        If oParamParEcoSun.JeNacitanazZoznamu = False Then
            'ak edit box nieje prazdny
            If String.IsNullOrEmpty(BMemoEdit1.Text) = False Then
                Clipboard.SetText(BMemoEdit1.Text)
            End If
        End If

    End Sub

    Private Sub BSimpleButton2_Click_2(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        lText_XML.posliKluc()
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        lText_XML.WebAktivacia(False)
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        lText_XML.WebOdpoved()
    End Sub

    ''' <summary>
    ''' Stores the chosen reason in the decoded data only outside list mode and only when both the
    ''' value and the decoded data exist.
    ''' </summary>
    Private Sub UEditSearchDovod_Validated(sender As Object, e As EventArgs)
        If oParamParEcoSun.JeNacitanazZoznamu = False Then
            If Not Me.UEditSearchDovod.EditValue Is Nothing Then
                If Not lText_XML.oNacitaneDataLic Is Nothing Then
                    lText_XML.oNacitaneDataLic.Dovod = Me.UEditSearchDovod.EditValue.ToString
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks the parent parameter form to switch to another node.
    ''' </summary>
    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButton5.Click
        parentParamForm.PrepniNod(10)
    End Sub

    ''' <summary>
    ''' Ctrl+V is handled here only while the memo is read-only; when it is editable, the control's
    ''' normal paste applies. Request and list modes never paste.
    ''' </summary>
    Private Sub BMemoEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles BMemoEdit1.KeyDown
        If Not oParamParEcoSun.otLicencieZiadost Is Nothing Then
            Exit Sub
        End If

        If Me.BMemoEdit1.Properties.ReadOnly = True Then

            If oParamParEcoSun.JeNacitanazZoznamu = False Then
                If e.KeyCode = System.Windows.Forms.Keys.V AndAlso e.Control Then

                    PastFromClipboard()

                End If
            End If
        End If

    End Sub

    Private Sub BMemoEditKluc_Click(sender As Object, e As EventArgs) Handles BMemoEditKluc.Click
        parentParamForm.ZobrazToolTip(Me.BMemoEditKluc)
    End Sub

    Private Sub BMemoEdit1_Click(sender As Object, e As EventArgs) Handles BMemoEdit1.Click
        parentParamForm.ZobrazToolTip(Me.BMemoEdit1)

    End Sub

    ''' <summary>
    ''' Double-clicking the key box copies the request memo text, not the key; empty text is skipped
    ''' for the same reason as above.
    ''' </summary>
    Private Sub BMemoEditKluc_DoubleClick(sender As Object, e As EventArgs) Handles BMemoEditKluc.DoubleClick
        If String.IsNullOrEmpty(BMemoEdit1.Text) = False Then
            Clipboard.SetText(BMemoEdit1.Text)
        End If
    End Sub

#End Region

    Private Sub LayoutControlItem1_Click(sender As Object, e As EventArgs) Handles LayoutControlItem1.Click

        Info.Oznam({"Hash code:" & lText_XML.HasCodeStringu.ToString})
    End Sub

    ''' <summary>
    ''' Copies the shown reason text into the decoded data. This requires oNacitaneDataLic to be
    ''' set, which a prior decode or list load provides.
    ''' </summary>
    Private Sub UEditSearchDovod_Validated_1(sender As Object, e As EventArgs) Handles UEditSearchDovod.Validated
        lText_XML.oNacitaneDataLic.Dovod = Me.UEditSearchDovod.Text
    End Sub
End Class
End Namespace
