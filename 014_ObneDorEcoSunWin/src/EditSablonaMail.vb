' Edits a mail template record whose fields are bound to tSablonaMail through EditUnitOfWork. It
' also shows a live preview of the subject and body that the template yields for one sample
' record. Picking an agenda runs ZmenSablonu, which clears the preview and resolves the table and
' type for that agenda. It then rebuilds the sample-data lookup over at most
' PocetVratenychObjektov records and passes the same table to the template-path lookup. Any change
' of template, sample record or search lookup calls UkazNahlad, which merges the chosen template
' with the chosen record through MailyMerge and fills the preview only when both are selected.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditSablonaMail
    Inherits _frmEditDetail

    ''' <summary>
    ''' Parameterless constructor for the designer; InitProperties is not called here, so no editor
    ''' is bound.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base form receives the edit parameters before the designer controls are built, and
    ''' binding runs last because InitProperties needs both the controls and EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal lEDP As EditDetailParametre)

        MyBase.New(lEDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' In design mode the binding step is skipped, so the designer never touches the data
        ' layer.
        If Systemove.IsDesignMode Then Exit Sub

        InitProperties()
    End Sub


    ''' <summary>
    ''' Binds each template field to its editor. Lookups that need their own data get collections
    ''' created in EditUnitOfWork, so their objects share the unit of work with the edited template.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, NameOf(tSablonaMail.Nazov))
        BindXpoTextEdit(BTextEditOdosielatelMeno, NameOf(tSablonaMail.OdosielatelMeno))
        BindXpoTextEdit(BTextEditOdosielatelMail, NameOf(tSablonaMail.OdosielatelMail))
        BindImageComboBoxEditEnum(BImageComboBoxEditAgenda, GetType(tSablonaMail.eAgenda), NameOf(tSablonaMail.Agenda), False)
        BindXpoLookupSablona(BLookUpEditSablonaCesta, NameOf(tSablonaMail.CestaNazovSuboru))
        ' Category choices come from tKomunikacneCisloKategoria. The box shows Nazov, stores Oid
        ' values and is bound to KategorieOid, so the template keeps the keys of the selected
        ' categories.
        BindCheckedComboBox(BCheckedComboBoxEditKategorie, New XPCollectionSun(Of tKomunikacneCisloKategoria)(EditUnitOfWork), "Nazov", "Oid", "KategorieOid")

        ' The status lookup lists tStavOD records by Popis; ZmenSablonu enables its layout item
        ' only for the ObjednavkyDosle agenda.
        BindXpoLookup(BLookUpEditStavOD, "Popis", New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tStavOD)), "StavOD!", {"Popis"}, 0)

        ' The stock-card search lookup uses a server-side collection source over tKartaSkladova
        ' sorted by KatalogCisloNazov. It is bound to the same "Data!" member that ZmenSablonu
        ' later binds to BLookUpEditXpcData for the other agendas.
        Dim XPServerCollection As XPServerCollectionSourceSun = Nothing
        Dim AtributData As String = String.Empty
        Dim SortingColumns As String() = {}
        AtributData = "KatalogCisloNazov"
        XPServerCollection = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKartaSkladova))
        SortingColumns = {"KatalogCisloNazov"}
        BindSearchLookUpEdit(BSearchLookUpEditXnoData, AtributData, XPServerCollection, "Data!", SortingColumns, 0)

        ' TeloZTypu is bound and its layout item shown only when the shared application flag Baz
        ' is set; otherwise the item is hidden and the checkbox stays unbound.
        If AplikaciaData.SpolocneAppData.Baz Then
            BindXpoCheckEdit(BCheckEditTeloAjZTypu, NameOf(tSablonaMail.TeloZTypu))
            BLayoutControlItemTeloZTypu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        Else

            BLayoutControlItemTeloZTypu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

    End Sub

    ''' <summary>
    ''' Has the same signature as ZmenSablonu, so the agenda change handler can run that method
    ''' through Control.Invoke.
    ''' </summary>
    Private Delegate Sub DelAgendaZmena(pAgenda As tSablonaMail.eAgenda)

    ''' <summary>
    ''' Caps the rows loaded into the sample-data lookup; every agenda collection gets this value as
    ''' TopReturnedObjects.
    ''' </summary>
    Private ReadOnly Property PocetVratenychObjektov As Integer = 100


    ''' <summary>
    ''' Order matters here. Old selections and the preview are cleared first, and bindings on
    ''' BLookUpEditXpcData are removed so that rebinding does not add a second binding. The table
    ''' and type are then resolved, the agenda case prepares the collection, and the preview is
    ''' refreshed last.
    ''' </summary>
    Private Sub ZmenSablonu(pAgenda As tSablonaMail.eAgenda)

        Dim NazovTabulky As String = String.Empty
        Dim Typ As Type = Nothing
        Dim AtributDataDesc As String = String.Empty
        Dim SortingColumns As String() = {}
        Dim XPCollection As XPCollectionSun = Nothing

        BLookUpEditSablonaCesta.EditValue = Nothing
        BSearchLookUpEditXnoData.EditValue = Nothing

        BTextEditPredmet.Text = String.Empty
        BRichEditControlNahladTelo.RtfText = String.Empty

        ' Clearing the columns together with the bindings keeps columns of the previous agenda's
        ' type out of the new list.
        If BLookUpEditXpcData.DataBindings.Count > 0 Then
            BLookUpEditXpcData.DataBindings.Clear()
            BLookUpEditXpcData.Properties.Columns.Clear()
        End If

        ' NazovTabulky and Typ are read back after this call as the table name and entity type for
        ' the agenda.
        tSablonaMail.VratSablonaInfo(pAgenda, NazovTabulky, Typ)

        ' If no table name comes back, the method returns with the fields cleared and
        ' BLookUpEditXpcData left unbound.
        If NazovTabulky.IsEmpty Then Exit Sub

        ' Each case chooses which data layout item is visible, the property used as sort key, an
        ' optional filter, and whether the status item is enabled. With the cap of 100, a table of
        ' 250 issued invoices loads only the 100 with the lowest CisloFa.
        Select Case pAgenda
            Case tSablonaMail.eAgenda.FakturyVystavene
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                AtributDataDesc = "CisloFa"
                ' Only rows with FA equal to True are listed; FakturaPoZaloh uses the same filter.
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, CriteriaOperator.Parse("FA = ?", True), New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"CisloFa", "Organizacia.Nazov", "Datum"}

                BLayoutControlItemStavOD.Enabled = False
            Case tSablonaMail.eAgenda.FakturaPoZaloh
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                AtributDataDesc = "CisloFa"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, CriteriaOperator.Parse("FA = ?", True), New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"CisloFa", "Organizacia.Nazov", "Datum"}

                BLayoutControlItemStavOD.Enabled = False
            Case tSablonaMail.eAgenda.ObjednavkyDosle
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                AtributDataDesc = "CisloOBJ"
                ' Only rows with OBJ equal to True are listed; ObjednavkyDosle is the only agenda
                ' that enables the status item.
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, CriteriaOperator.Parse("OBJ = ?", True), New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"CisloOBJ", "Organizacia.Nazov", "Datum"}

                BLayoutControlItemStavOD.Enabled = True
            Case tSablonaMail.eAgenda.PotvrdenieObjPrijate
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                AtributDataDesc = "CisloOBJ"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, CriteriaOperator.Parse("OBJ = ?", True), New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"CisloOBJ", "Organizacia.Nazov", "Datum"}

                BLayoutControlItemStavOD.Enabled = False
            ' Stock cards use the search lookup bound in InitProperties, so no collection is built
            ' here and BLookUpEditXpcData is not bound below.
            Case tSablonaMail.eAgenda.KartaSkladova
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                BLayoutControlItemStavOD.Enabled = False
            Case tSablonaMail.eAgenda.KomunikacneCislo
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                AtributDataDesc = "Nazov"
                ' Only communication numbers that have a Mail value are offered.
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, CriteriaOperator.Parse("Mail IS NOT NULL"), New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Nazov", "Mail.Cislo"}

                BLayoutControlItemStavOD.Enabled = False

            Case tSablonaMail.eAgenda.Reklamácia,
                tSablonaMail.eAgenda.Obchod,
                tSablonaMail.eAgenda.Servis,
                tSablonaMail.eAgenda.Projekt,
                tSablonaMail.eAgenda.Schvaľovanie,
                tSablonaMail.eAgenda.Zákazka
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                BLayoutControlItemStavOD.Enabled = False
                Dim Krit As CriteriaOperator = Nothing
                Dim enumDok As eTypPripadu = eTypPripadu.Nič
                ' The agenda member name is parsed as an eTypPripadu name, so the two enums must
                ' share member names; for example, eAgenda.Servis filters on Typ =
                ' eTypPripadu.Servis. If parsing fails, TryParse leaves the enum's default value
                ' in enumDok.
                [Enum].TryParse(Of eTypPripadu)(pAgenda.ToString, enumDok)
                Krit = CriteriaOperator.Parse("Typ =?", enumDok)

                AtributDataDesc = "Cislo"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, Krit, New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Cislo", "Organizacia.Nazov", "Datum"}

            ' This case and the later ones (DoklProvFin through Zalohova) load without a filter;
            ' their rows are only sorted and capped.
            Case tSablonaMail.eAgenda.DoklProvFin
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemStavOD.Enabled = False

                AtributDataDesc = "Cislo"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, Nothing, New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Cislo", "Predmet", "Datum"}

            Case tSablonaMail.eAgenda.Bank
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemStavOD.Enabled = False

                AtributDataDesc = "Cislo"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, Nothing, New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Cislo", "Organizacia.Nazov", "Datum"}
            Case tSablonaMail.eAgenda.Pokladna
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemStavOD.Enabled = False

                ' Cash records sort by Datum, so the cap keeps the 100 earliest.
                AtributDataDesc = "Datum"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, Nothing, New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Organizacia.Nazov", "Datum", "Zapocet"}
            Case tSablonaMail.eAgenda.Sklad
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemStavOD.Enabled = False

                AtributDataDesc = "Organizacia"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, Nothing, New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Organizacia.Nazov", "Datum", "Zapocet"}

            Case tSablonaMail.eAgenda.MzdSam
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemStavOD.Enabled = False

                AtributDataDesc = "Cislo"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, Nothing, New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Cislo", "Organizacia.Nazov", "Datum"}
            Case tSablonaMail.eAgenda.Zalohova
                BLayoutControlItemData1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLayoutControlItemData.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLayoutControlItemStavOD.Enabled = False

                AtributDataDesc = "Cislo"
                XPCollection = New XPCollectionSun(EditUnitOfWork, Typ, Nothing, New SortProperty(AtributDataDesc, DevExpress.Xpo.DB.SortingDirection.Ascending))
                XPCollection.TopReturnedObjects = PocetVratenychObjektov
                SortingColumns = {"Cislo", "OsobaOrganizacia"}
        End Select

        ' Passes the table name and type resolved above to the template-path lookup.
        BLookUpEditSablonaCesta.SetParams(NazovTabulky, "Mail", True, Typ, Nothing, "Mail")

        ' For KartaSkladova, XPCollection is still Nothing, so the binding step is skipped.
        If pAgenda = tSablonaMail.eAgenda.KartaSkladova Then

        Else
            BindXpoLookup(BLookUpEditXpcData, AtributDataDesc, XPCollection, "Data!", SortingColumns, 0)
        End If

        ' The template selection was cleared above, so UkazNahlad returns without a preview until
        ' a template is picked again.
        UkazNahlad()

    End Sub


    ''' <summary>
    ''' The template name is taken only when the path lookup holds a SablonaItem. The sample record
    ''' is taken only when a data lookup holds an XPObjectObneDor.
    ''' </summary>
    Private Sub UkazNahlad()

        Dim Predmet As String = String.Empty
        Dim Telo As String = String.Empty
        Dim CesStrana As String = String.Empty
        Dim objXPO As XPObjectObneDor = Nothing
        Dim xpcObjXPO As XPCollectionSun = Nothing


        If DataSpolFun.MaHodnotu(BLookUpEditSablonaCesta.EditValue) Then
            If GetType(SablonaItem).IsInstanceOfType(BLookUpEditSablonaCesta.EditValue) Then
                CesStrana = CType(BLookUpEditSablonaCesta.EditValue, SablonaItem).FullNazov
            End If
        End If

        If DataSpolFun.MaHodnotu(BLookUpEditXpcData.EditValue) Then
            If GetType(XPObjectObneDor).IsInstanceOfType(BLookUpEditXpcData.EditValue) Then
                objXPO = CType(BLookUpEditXpcData.EditValue, XPObjectObneDor)
            End If
        End If

        ' This check runs after the list lookup, so a value in the search lookup overrides one in
        ' BLookUpEditXpcData.
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoData.EditValue) Then
            If GetType(XPObjectObneDor).IsInstanceOfType(BSearchLookUpEditXnoData.EditValue) Then
                objXPO = CType(BSearchLookUpEditXnoData.EditValue, XPObjectObneDor)
            End If
        End If


        ' If either the template path or the record is missing, the method returns and the preview
        ' controls keep their current content.
        If CesStrana.IsEmpty Or objXPO Is Nothing Then Exit Sub
        ' The merge works on a collection, so the selected object is wrapped in a one-item
        ' collection of its own type.
        xpcObjXPO = New XPCollectionSun(EditUnitOfWork, objXPO.GetType, False)

        If objXPO IsNot Nothing Then
            xpcObjXPO.Add(objXPO)
        End If

        ' Telo and Predmet are filled by the merge and read back afterwards; the body is assigned
        ' as RTF to the preview control.
        MailyMerge.DajTeloAPredmetSablony(AplikaciaData, xpcObjXPO, Telo, Predmet, CesStrana, BLookUpEditSablonaCesta.EditValueString, True, "Mail", True)

        BTextEditPredmet.Text = Predmet
        BRichEditControlNahladTelo.RtfText = Telo

    End Sub

    Private Sub BImageComboBoxEditAgenda_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditAgenda.EditValueChanged
        ' An empty agenda value is ignored, so clearing the combo does not rebuild anything.
        If Not DataSpolFun.MaHodnotu(BImageComboBoxEditAgenda.EditValue) Then Exit Sub

        ' The agenda is captured before ZmenSablonu runs and written back afterwards, so the combo
        ' ends with the agenda that started the rebuild.
        Dim Agenda As tSablonaMail.eAgenda = CType(BImageComboBoxEditAgenda.EditValue, tSablonaMail.eAgenda)

        ' Control.Invoke runs ZmenSablonu synchronously on the form's thread before the value is
        ' written back.
        Invoke(New DelAgendaZmena(AddressOf ZmenSablonu), CType(BImageComboBoxEditAgenda.EditValue, tSablonaMail.eAgenda))

        BImageComboBoxEditAgenda.EditValue = Agenda

    End Sub

    ''' <summary>
    ''' The template lookup's EditSablony event also refreshes the preview.
    ''' </summary>
    Private Sub BLookUpEditSablonaCesta_EditSablony(sender As bLookUpEditBase) Handles BLookUpEditSablonaCesta.EditSablony
        UkazNahlad()
    End Sub

    ''' <summary>
    ''' This handler and the next two recompute the preview whenever the template or a sample record
    ''' changes.
    ''' </summary>
    Private Sub BLookUpEditXpcData_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcData.EditValueChanged
        UkazNahlad()
    End Sub

    Private Sub BLookUpEditSablonaCesta_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditSablonaCesta.EditValueChanged
        UkazNahlad()
    End Sub

    Private Sub BSearchLookUpEditXnoData_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoData.EditValueChanged
        UkazNahlad()
    End Sub

    ''' <summary>
    ''' Layout upgrades are passed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
