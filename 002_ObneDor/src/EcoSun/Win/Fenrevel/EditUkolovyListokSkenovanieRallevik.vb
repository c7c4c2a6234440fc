' Drives a scan-based entry form for a work ticket: a scanned DataMatrix string is split into
' production order, product, operation, row order and quantity, which are looked up and filled
' into the bound lookups. Which of box number, panel number, serial number and note are shown
' depends on flags of the chosen operation, and focus then moves through those fields in scan
' order. A valid serial number, or a panel number when no serial is needed, triggers an automatic
' save; after a successful save the form closes and the parent panel opens a new record. Shared
' fields carry the DataMatrix, box and panel values into that next instance, where Shown replays
' them. Option Compare Text makes VB's = and <> string comparisons in this file case-insensitive,
' for example the check of the panel's DataMatrix and the serial-number change test.
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Edit detail form for one scanned work ticket; the entity is reached through EditObjekt, and the
''' lookups get their data sources from the five server collections below.
''' </summary>
Public Class EditUkolovyListokSkenovanieRallevik
    Inherits _frmEditDetail

    ''' <summary>
    ''' Lookup sources created in InitProperties on the form's EditUnitOfWork; their
    ''' FixedFilterCriteria are changed at run time as the order, product and norm change.
    ''' </summary>
    Private xpPracovnici As XPServerCollectionSourceSun
    Private xpVyrobnePrikazy As XPServerCollectionSourceSun
    Private xpVyrobky As XPServerCollectionSourceSun
    Private xpVykonoveNormy As XPServerCollectionSourceSun
    Private xpVyrobneOperacie As XPServerCollectionSourceSun

    ''' <summary>
    ''' Raw DataMatrix of the last scan parsed on this instance, kept after the input field is
    ''' cleared so it can be carried to the next record.
    ''' </summary>
    Private aktualnyDataMatrix As String
    ''' <summary>
    ''' Shared values are written on a successful save and read in Shown of the next instance of
    ''' this form, so a series of records can reuse the same scan, box and panel.
    ''' </summary>
    Public Shared nasledujuciDataMatrix As String
    Private aktualneCisloBoxu As String
    Private Shared nasledujuceCisloBoxu As String
    Private Shared nasledujuceCisloPanelu As String
    ''' <summary>
    ''' DataMatrix that the carried panel number belongs to; Shown reuses the panel only when the
    ''' newly parsed scan equals it.
    ''' </summary>
    Private Shared nasledujuceCisloPaneluDataMatrix As String

    ''' <summary>
    ''' Focus target requested before the form is loaded; Shown applies it through BeginInvoke and
    ''' then clears it.
    ''' </summary>
    Private controlToSetAsActineOnShown As Control

    ''' <summary>
    ''' Minimum DataMatrix length from global settings; zero turns the length check off.
    ''' </summary>
    Private formatDataMatrixMinAleboPresneXZnakov As Decimal

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public ReadOnly Property EditObjekt As tUkolovyListok
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Builds the lookup sources before binding, because the grid lookups bind to them. Visibility
    ''' is set last so the switchable rows start hidden.
    ''' </summary>
    Private Sub InitProperties()
        xpPracovnici = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba))
        xpVyrobnePrikazy = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tVyrobnyPrikaz))
        xpVyrobky = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKatalog))
        xpVykonoveNormy = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tVykonovaNorma))
        xpVyrobneOperacie = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tVyrobnaOperacia))

        BindXpoDateEdit(BDateEditDatum, NameOf(EditObjekt.Datum))
        BindXpoTextEdit(BSpinEditPoradoveCislo, NameOf(EditObjekt.PoradoveCislo))
        BindXpoTextEdit(BCalcEditMnozstvo, NameOf(EditObjekt.KusyDobre))
        BindXpoGridLookup(BGridLookUpEditPracovnik, NameOf(tOsoba.Priezvisko), xpPracovnici, $"{NameOf(EditObjekt.Pracovnik)}!", {NameOf(tOsoba.OSC), NameOf(tOsoba.Priezvisko), NameOf(tOsoba.Meno)}, 0)
        BindXpoGridLookup(BGridLookUpEditVyrobnyPrikaz, NameOf(tVyrobnyPrikaz.Cislo), xpVyrobnePrikazy, $"{NameOf(EditObjekt.VyrobnyPrikaz)}!", {NameOf(tVyrobnyPrikaz.Cislo), NameOf(tVyrobnyPrikaz.Popis), $"{NameOf(tVyrobnyPrikaz.Sklad)}.{NameOf(tSklad.Cislo)}", NameOf(tVyrobnyPrikaz.Datum)}, 0)
        BindXpoGridLookup(BGridLookUpEditVyrobok, NameOf(tKatalog.CisloNazov), xpVyrobky, $"{NameOf(EditObjekt.Vyrobok)}!", {NameOf(tKatalog.Cislo), NameOf(tKatalog.Nazov)}, 0)
        BindXpoGridLookup(BGridLookUpEditVykonovaNorma, $"{NameOf(EditObjekt.PoradoveCislo)}", xpVykonoveNormy, $"{NameOf(EditObjekt.OperaciaVN)}!", {$"{NameOf(tVykonovaNorma.iPoradieRiadku)}", $"{NameOf(tVykonovaNorma.Operacia)}.{NameOf(tVyrobnaOperacia.Kod)}", $"{NameOf(tVykonovaNorma.Operacia)}.{NameOf(tVyrobnaOperacia.Nazov)}"}, 0)
        BindXpoGridLookup(BGridLookUpEditOperacia, $"{NameOf(tVyrobnaOperacia.KodNazov)}", xpVyrobneOperacie, $"{NameOf(EditObjekt.VyrobnaOperacia)}!", {$"{NameOf(tVyrobnaOperacia.Kod)}", $"{NameOf(tVyrobnaOperacia.Nazov)}"}, 0)
        BindXpoTextEdit(BTextEditSerioveCislo, NameOf(EditObjekt.SerioveCislo))
        BindXpoTextEdit(BTextEditCisloBoxu, NameOf(EditObjekt.CisloBoxu))
        BindXpoTextEdit(BTextEditCisloPanelu, NameOf(EditObjekt.CisloPanelu))
        BindXpoTextEdit(BMemoEditPozn, NameOf(EditObjekt.SkenovaniePoznamka))


        BDateEditDatum.Properties.EditMask = "dd.MM.yyyy HH:mm"
        BDateEditDatum.Properties.UseMaskAsDisplayFormat = True

        LayoutControlItemVykonovaNorma.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        layMnozstvo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' In new mode the date is hidden; Load fills in a midnight placeholder that the save
        ' handler replaces with the current time.
        LayoutControlItemDatum.Visibility = If(EditMod = EditMod.Novy, DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)

        ' The setting is read as text and converted to a decimal; it is compared against the
        ' DataMatrix length in BTextEditDataMatrix_Validated.
        formatDataMatrixMinAleboPresneXZnakov = ADE.Nastavenia.GlobalOasis.GetMemberValue("FormatDataMatrixPocetZnakov").ToString.ToDecimal

        NastavViditelnostiPrepinanychPrvkov()
        InitPanels()
    End Sub

    ''' <summary>
    ''' Limits the worker lookup to persons of the application's own organization; the OSC lookup
    ''' below applies the same rule.
    ''' </summary>
    Private Sub InicializaciaData()

        xpPracovnici.FixedFilterCriteria = CriteriaOperator.Parse($"{NameOf(tOsoba.Organizacia)}.{NameOf(tOsoba.Oid)} = ?", ADE.Nastavenia.Global.VlastnaOrganizacia.Oid)

    End Sub


    ''' <summary>
    ''' Runs before Shown. It sets up data, marks new records as real-time scanned tickets and puts
    ''' focus on the DataMatrix field so the first scan lands there.
    ''' </summary>
    Private Sub EditUkolovyListokSkenovanieRallevik_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        InicializaciaData()

        If EditMod = EditMod.Novy Then
            EditObjekt.Typ = eTypUkolovehoListka.SkenovanyPopriVyrabaniVRealnomCase
            ' CDate("00:00:00") is a placeholder date; at save time a Datum equal to it becomes
            ' Now.
            BDateEditDatum.EditValue = CDate("00:00:00")
        End If

        ActiveControl = BTextEditDataMatrix

    End Sub


    ''' <summary>
    ''' Replays values carried from the previous save. The DataMatrix goes first, because its
    ''' Validated handler clears box and panel and sets aktualnyDataMatrix, which the panel check
    ''' below compares against.
    ''' </summary>
    Private Sub EditUkolovyListokSkenovanieRallevik_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If nasledujuciDataMatrix.IsNotEmpty Then
            BTextEditDataMatrix.EditValue = nasledujuciDataMatrix
            ' DoValidate runs BTextEditDataMatrix_Validated, which parses the scan and fills
            ' order, product, norm and operation before the box and panel rows are checked.
            BTextEditDataMatrix.DoValidate()
        End If

        ' Called again so the box, panel and serial rows reflect the operation just set by the
        ' replayed scan.
        NastavViditelnostiPrepinanychPrvkov()
        If nasledujuceCisloBoxu.IsNotEmpty Then
            ' A carried box number is applied only if the new operation shows the box row;
            ' otherwise it is cleared from both entity and editor.
            If Not layCisloBoxu.ContentVisible Then
                EditObjekt.CisloBoxu = Nothing
                BTextEditCisloBoxu.EditValue = Nothing
            Else
                EditObjekt.CisloBoxu = nasledujuceCisloBoxu
                BTextEditCisloBoxu.EditValue = nasledujuceCisloBoxu
                ' Box is already filled, so focus skips to panel if that row is shown, else to
                ' serial number.
                Dim povolenyControl As bTextEdit = If(layCisloPanelu.ContentVisible, BTextEditCisloPanelu, BTextEditSerioveCislo)
                BeginInvoke(
                    Sub()
                        ActiveControl = povolenyControl
                    End Sub)
            End If
        End If

        If nasledujuceCisloPanelu.IsNotEmpty Then
            ' A carried panel number is reused only when the operation records both panel and
            ' serial and the scan is the same as when it was saved. Otherwise the carry-over is
            ' dropped.
            If layCisloPanelu.ContentVisible AndAlso laySerioveCislo.ContentVisible _
            AndAlso aktualnyDataMatrix = nasledujuceCisloPaneluDataMatrix Then
                EditObjekt.CisloPanelu = nasledujuceCisloPanelu
                BTextEditCisloPanelu.EditValue = nasledujuceCisloPanelu
                BeginInvoke(
                    Sub()
                        ActiveControl = BTextEditSerioveCislo
                    End Sub)
            Else
                nasledujuceCisloPanelu = Nothing
                nasledujuceCisloPaneluDataMatrix = Nothing
            End If
        End If

        ' Applies a focus request stored while the form was not yet loaded; it is cleared so it is
        ' used once.
        If controlToSetAsActineOnShown IsNot Nothing Then
            BeginInvoke(
                Sub()
                    ActiveControl = controlToSetAsActineOnShown
                End Sub)
            controlToSetAsActineOnShown = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Parses a scanned DataMatrix. Empty input does nothing. A scan shorter than the configured
    ''' minimum is rejected and cleared. A scan with all five markers fills the form, and one that
    ''' lacks any marker is left unchanged in the field.
    ''' </summary>
    Private Sub BTextEditDataMatrix_Validated(sender As Object, e As EventArgs) Handles BTextEditDataMatrix.Validated
        If BTextEditDataMatrix.EditValue IsNot Nothing AndAlso BTextEditDataMatrix.EditValue.ToString.IsNotEmpty Then
            Dim dm As String = BTextEditDataMatrix.EditValue.ToString
            Const znackaVyrobnyPrikaz As String = "+1C-"
            Const znackaVyrobok As String = "+1P-"
            Const znackaOperacia As String = "+10-"
            Const znackaPoradoveCislo As String = "+1W-"
            Const znackaMnozstvo As String = "+1M-"

            ' Example: with the setting 20, a 15-character scan is refused; with the setting 0 any
            ' length passes this check.
            If formatDataMatrixMinAleboPresneXZnakov <> 0 AndAlso dm.Length > 0 AndAlso dm.Length < formatDataMatrixMinAleboPresneXZnakov Then
                Info.Zakaz($"Formát DataMatrixu nevyhovuje - nastavenie vyžaduje minimálne {formatDataMatrixMinAleboPresneXZnakov} znakov")
                ' The same focus pattern recurs below: once loaded, focus is set through
                ' BeginInvoke so it runs after the current validation finishes; before that, the
                ' target is stored for Shown.
                If Loaded Then
                    BeginInvoke(
                        Sub()
                            ActiveControl = BTextEditDataMatrix
                        End Sub)
                Else
                    controlToSetAsActineOnShown = BTextEditDataMatrix
                End If

                BTextEditDataMatrix.EditValue = Nothing
            ElseIf dm.Contains(znackaVyrobnyPrikaz) AndAlso dm.Contains(znackaVyrobok) AndAlso dm.Contains(znackaOperacia) AndAlso dm.Contains(znackaPoradoveCislo) AndAlso dm.Contains(znackaMnozstvo) Then
                ' All five markers are four characters long, so one length serves for all of them.
                Dim dlzkaZnacky As Integer = znackaVyrobnyPrikaz.Length
                ' Values are peeled off from the end: each Substring takes what follows a marker,
                ' then Remove cuts the string at that marker. For example
                ' "+1C-123+1P-ABC+10-OP1+1W-5+1M-10" yields quantity "10", row order "5",
                ' operation "OP1", product "ABC" and order "123". This relies on the markers
                ' appearing in that order.
                Dim mnozstvo As String = dm.Substring(dm.IndexOf(znackaMnozstvo) + dlzkaZnacky)
                dm = dm.Remove(dm.IndexOf(znackaMnozstvo))
                Dim porCislo As String = dm.Substring(dm.IndexOf(znackaPoradoveCislo) + dlzkaZnacky)
                dm = dm.Remove(dm.IndexOf(znackaPoradoveCislo))
                Dim kodOperacie As String = dm.Substring(dm.IndexOf(znackaOperacia) + dlzkaZnacky)
                dm = dm.Remove(dm.IndexOf(znackaOperacia))
                Dim cisloVyrobku As String = dm.Substring(dm.IndexOf(znackaVyrobok) + dlzkaZnacky)
                dm = dm.Remove(dm.IndexOf(znackaVyrobok))
                Dim vpCislo As String = dm.Substring(dm.IndexOf(znackaVyrobnyPrikaz) + dlzkaZnacky)
                dm = dm.Remove(dm.IndexOf(znackaVyrobnyPrikaz))

                ' The order number must convert with CLng; a non-numeric value raises an
                ' InvalidCastException, and an unknown number throws the exception below.
                Dim vyrobnyPrikazObjekt As tVyrobnyPrikaz = (From vp In New XPQuery(Of tVyrobnyPrikaz)(EditUnitOfWork)
                           Where vp.Cislo = CLng(vpCislo)).FirstOrDefault
                If vyrobnyPrikazObjekt Is Nothing Then
                    Throw New Exception($"VP s číslom {vpCislo} sa nenašiel")
                End If
                BGridLookUpEditVyrobnyPrikaz.EditValue = vyrobnyPrikazObjekt

                ' The product is searched only among catalog items on the lines of the found
                ' order, so a product code from another order is not found.
                Dim vyrobok As tKatalog = (From polVP As Object In vyrobnyPrikazObjekt.PolozkyVP
                           Where DirectCast(polVP, tVyrobnyPrikazPol).Katalog.Cislo = cisloVyrobku
                           Select DirectCast(polVP, tVyrobnyPrikazPol).Katalog).FirstOrDefault

                If vyrobok Is Nothing Then
                    Throw New Exception($"Katalóg s číslom {cisloVyrobku} sa nenašiel")
                End If
                BGridLookUpEditVyrobok.EditValue = vyrobok

                ' Prefers the norm that matches both the operation code and the row order; if none
                ' matches, the first norm of the product with that operation code is taken.
                Dim vykonovaNorma As tVykonovaNorma = (From vn As Object In vyrobok.VykonovaNorma
                           Where DirectCast(vn, tVykonovaNorma).Operacia.Kod = kodOperacie AndAlso DirectCast(vn, tVykonovaNorma).iPoradieRiadku = CDec(porCislo)
                           Select DirectCast(vn, tVykonovaNorma)).FirstOrDefault
                If vykonovaNorma Is Nothing Then
                    vykonovaNorma = (From vn As Object In vyrobok.VykonovaNorma
                           Where DirectCast(vn, tVykonovaNorma).Operacia.Kod = kodOperacie
                           Select DirectCast(vn, tVykonovaNorma)).FirstOrDefault
                End If

                ' Clears box and panel from the previous record; Shown restores them afterwards if
                ' they are still valid for this scan.
                EditObjekt.CisloBoxu = Nothing
                BTextEditCisloBoxu.EditValue = Nothing
                EditObjekt.CisloPanelu = Nothing
                BTextEditCisloPanelu.EditValue = Nothing

                ' Keeps the raw scan for carry-over and clears the input so the next scan starts
                ' from an empty field.
                aktualnyDataMatrix = BTextEditDataMatrix.EditValue.ToString
                nasledujuciDataMatrix = Nothing
                BTextEditDataMatrix.EditValue = Nothing

                BGridLookUpEditVykonovaNorma.EditValue = vykonovaNorma
                EditObjekt.OperaciaVN = vykonovaNorma
                BGridLookUpEditOperacia.EditValue = vykonovaNorma.Operacia
                BSpinEditPoradoveCislo.EditValue = CDec(porCislo)
                ' A missing quantity gives 0; the same value is also written straight to the
                ' entity.
                BCalcEditMnozstvo.EditValue = If(mnozstvo.IsNotEmpty, CDec(mnozstvo), 0)

                EditObjekt.KusyDobre = If(mnozstvo.IsNotEmpty, CDec(mnozstvo), 0)

                BTextEditDataMatrix.EditValue = Nothing
                NastavViditelnostiPrepinanychPrvkov()
                ' Chooses the next field to focus: the worker number if it is empty or zero;
                ' otherwise the box number when the operation uses boxes and the waiver box is
                ' unchecked; otherwise panel if shown, else serial number.
                If BCalcEditOSC.EditValue Is Nothing OrElse BCalcEditOSC.Value = 0 Then
                    If Loaded Then
                        BeginInvoke(
                        Sub()
                            ActiveControl = BCalcEditOSC
                        End Sub)
                    Else
                        controlToSetAsActineOnShown = BCalcEditOSC
                    End If

                ElseIf Not BCheckEditNevyzadovatCisloBoxu.Checked AndAlso vykonovaNorma.Operacia.DajRallevik_MaxPocetPouzitiCislaBoxu > 0 Then
                    If Loaded Then
                        BeginInvoke(
                        Sub()
                            ActiveControl = BTextEditCisloBoxu
                        End Sub)
                    Else
                        controlToSetAsActineOnShown = BTextEditCisloBoxu
                    End If

                Else
                    Dim povolenyControl As bTextEdit = If(layCisloPanelu.ContentVisible, BTextEditCisloPanelu, BTextEditSerioveCislo)
                    If Loaded Then
                        BeginInvoke(
                        Sub()
                            ActiveControl = povolenyControl
                        End Sub)
                    Else
                        controlToSetAsActineOnShown = povolenyControl
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the worker by OSC within the own organization and selects that person; an OSC with
    ''' no match leaves the worker lookup unchanged.
    ''' </summary>
    Private Sub BCalcEditOSC_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditOSC.EditValueChanged
        If BCalcEditOSC.EditValue IsNot Nothing AndAlso
           Not BCalcEditOSC.EditValue Is BCalcEditOSC.OldEditValue Then
            Dim OSC As Integer = CInt(BCalcEditOSC.EditValue)
            Dim oid As Guid = ADE.Nastavenia.Global.VlastnaOrganizacia.Oid
            Dim p As tOsoba = (From o In New XPQuery(Of tOsoba)(EditUnitOfWork)
                       Where o.Organizacia.Oid = oid AndAlso o.OSC = OSC
                       Select o).FirstOrDefault
            If p IsNot Nothing Then
                BGridLookUpEditPracovnik.EditValue = p
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the worker lookup back into OSC, writing 0 when no worker is selected, so the two
    ''' editors stay in sync with the handler above.
    ''' </summary>
    Private Sub BGridLookUpEditPracovnik_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditPracovnik.EditValueChanged
        If BGridLookUpEditPracovnik.EditValue IsNot BGridLookUpEditPracovnik.OldEditValue Then
            If BGridLookUpEditPracovnik.EditValue Is Nothing Then
                BCalcEditOSC.EditValue = 0
            Else
                Dim pr As tOsoba = CType(BGridLookUpEditPracovnik.EditValue, tOsoba)
                BCalcEditOSC.EditValue = pr.OSC
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restricts the product lookup to distinct catalog items on the lines of the selected order;
    ''' with no order the filter is removed.
    ''' </summary>
    Private Sub BGridLookUpEditVyrobnyPrikaz_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditVyrobnyPrikaz.EditValueChanged
        Dim vp As tVyrobnyPrikaz = Nothing
        If DataSpolFun.MaHodnotu(BGridLookUpEditVyrobnyPrikaz.EditValue) Then
            vp = TryCast(BGridLookUpEditVyrobnyPrikaz.EditValue, tVyrobnyPrikaz)
        End If
        Dim kriteriaVyrobky As CriteriaOperator
        If vp IsNot Nothing Then
            Dim zoznamOidVyrobkov As Guid() = {}

            For Each pol As tVyrobnyPrikazPol In vp.PolozkyVP
                If Not zoznamOidVyrobkov.Contains(pol.SkladKarta.Katalog.Oid) Then
                    zoznamOidVyrobkov.Add(pol.SkladKarta.Katalog.Oid)
                End If
            Next
            kriteriaVyrobky = New InOperator("Oid", zoznamOidVyrobkov)
        Else
            kriteriaVyrobky = Nothing
        End If
        xpVyrobky.FixedFilterCriteria = kriteriaVyrobky
        ' Only after load and on a real change is the product replaced, so opening an existing
        ' record keeps its stored product.
        If Loaded And BGridLookUpEditVyrobnyPrikaz.OldEditValue IsNot BGridLookUpEditVyrobnyPrikaz.EditValue Then
            BGridLookUpEditVyrobok.EditValue = xpVyrobky.NajdiObjekt(kriteriaVyrobky)
            EditObjekt.Vyrobok = xpVyrobky.NajdiObjekt(kriteriaVyrobky)
        End If

    End Sub

    ''' <summary>
    ''' Filters norms to the selected product and operations to those referenced by its norms. A
    ''' parsed "False" criterion empties a list when no product is set or the product has no usable
    ''' norms.
    ''' </summary>
    Private Sub BGridLookUpEditVyrobok_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditVyrobok.EditValueChanged
        Dim oNastavenVyrobok As tKatalog = Nothing
        Dim filtrVykonovychNoriem As CriteriaOperator
        Dim filtrOperaciiVykonNoriem As CriteriaOperator
        If DataSpolFun.MaHodnotu(BGridLookUpEditVyrobok.EditValue) Then
            oNastavenVyrobok = TryCast(BGridLookUpEditVyrobok.EditValue, tKatalog)
        End If
        If oNastavenVyrobok IsNot Nothing Then
            filtrVykonovychNoriem = CriteriaOperator.Parse($"{NameOf(tVykonovaNorma.Vyrobok)} = ?", oNastavenVyrobok.Oid)
            If oNastavenVyrobok.VykonovaNorma.Count > 0 Then
                Dim oNastavenVykNorm = (From x As tVykonovaNorma
                    In oNastavenVyrobok.VykonovaNorma
                                        Where x.Operacia IsNot Nothing Select x.Operacia.Oid)
                If oNastavenVykNorm?.Count > 0 Then
                    filtrOperaciiVykonNoriem = CriteriaOperator.FromLambda(Of tVyrobnaOperacia)(Function(x) oNastavenVykNorm.Contains(x.Oid))
                Else
                    filtrOperaciiVykonNoriem = CriteriaOperator.Parse(False.ToString())
                End If
            Else
                filtrOperaciiVykonNoriem = CriteriaOperator.Parse(False.ToString())
            End If
        Else
            filtrVykonovychNoriem = CriteriaOperator.Parse(False.ToString())
            filtrOperaciiVykonNoriem = CriteriaOperator.Parse(False.ToString())
        End If
        ' On a real change after load the operation is cleared, because it may not belong to the
        ' new product.
        If Loaded And BGridLookUpEditVyrobok.EditValue IsNot BGridLookUpEditVyrobok.OldEditValue Then
            BGridLookUpEditOperacia.EditValue = Nothing
        End If
        xpVykonoveNormy.FixedFilterCriteria = filtrVykonovychNoriem
        xpVyrobneOperacie.FixedFilterCriteria = filtrOperaciiVykonNoriem
    End Sub

    ''' <summary>
    ''' p_vn keeps the first norm chosen and p_vratene marks that it still has to be written back
    ''' once. prepinac_opNastavenaCezNormu tells the operation handler that the operation came from
    ''' a norm.
    ''' </summary>
    Private p_vratene As Boolean
    Private p_vn As tVykonovaNorma
    Private prepinac_opNastavenaCezNormu As Boolean

    ''' <summary>
    ''' Setting a norm also sets its operation, with the flag raised so the operation handler keeps
    ''' the norm. Afterwards the first remembered norm is put back into the lookup once.
    ''' </summary>
    Private Sub BGridLookUpEditVykonovaNorma_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditVykonovaNorma.EditValueChanged
        If MaLookUpHodnotu(BGridLookUpEditVykonovaNorma) Then
            prepinac_opNastavenaCezNormu = True
            If p_vn Is Nothing Then
                p_vratene = True
                p_vn = CType(BGridLookUpEditVykonovaNorma.EditValue, tVykonovaNorma)
            End If
            BGridLookUpEditOperacia.EditValue = CType(BGridLookUpEditVykonovaNorma.EditValue, tVykonovaNorma).Operacia
        End If
        If p_vn IsNot Nothing AndAlso p_vratene = True Then
            p_vratene = False
            BGridLookUpEditVykonovaNorma.EditValue = p_vn
        End If
    End Sub

    ''' <summary>
    ''' A manually picked operation clears the norm; an operation set through a norm does not. With
    ''' order, norm and operation all present, focus moves to quantity.
    ''' </summary>
    Private Sub BGridLookUpEditOperacia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BGridLookUpEditOperacia.EditValueChanged
        If MaLookUpHodnotu(BGridLookUpEditOperacia) AndAlso prepinac_opNastavenaCezNormu = False Then
            BGridLookUpEditVykonovaNorma.EditValue = Nothing
        End If

        If EditObjekt.VyrobnyPrikaz IsNot Nothing AndAlso MaLookUpHodnotu(BGridLookUpEditVykonovaNorma) AndAlso MaLookUpHodnotu(BGridLookUpEditOperacia) Then
            ActiveControl = BCalcEditMnozstvo
        End If

        ' The flag is reset here so that only the change caused by the norm handler is exempt from
        ' clearing the norm.
        prepinac_opNastavenaCezNormu = False
        NastavViditelnostiPrepinanychPrvkov()
    End Sub

    ''' <summary>
    ''' A lookup counts as empty when its value is Nothing, DBNull or displays as "-".
    ''' </summary>
    Private Function MaLookUpHodnotu(ByVal prvok As bGridLookUpEdit) As Boolean
        If Not prvok.EditValue Is Nothing AndAlso
               Not IsDBNull(prvok.EditValue) AndAlso
               prvok.EditValue.ToString <> "-" Then

            Return True
        End If

        Return False
    End Function

    Private Sub BTextEditSerioveCislo_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles BTextEditSerioveCislo.EditValueChanging

    End Sub

    ''' <summary>
    ''' Each of the four subs hides its row first and shows it only after load, when the selected
    ''' operation's flag requests it.
    ''' </summary>
    Private Sub NastavViditelnostiPrepinanychPrvkov()
        NastavViditelnostiCislaBoxu()
        NastavViditelnostSeriovehoCisla()
        NastavViditelnostCislaPanelu()
        NastavViditelnostPoznamky()
    End Sub

    ''' <summary>
    ''' Box rows are shown for operations whose maximum box-number use count is above zero; the
    ''' waiver checkbox appears together with the box number.
    ''' </summary>
    Private Sub NastavViditelnostiCislaBoxu()
        layCisloBoxu.ContentVisible = False
        layNevyzadovatCisloBoxu.ContentVisible = False

        If Loaded Then
            If MaLookUpHodnotu(BGridLookUpEditOperacia) Then
                Dim operacia As tVyrobnaOperacia = CType(BGridLookUpEditOperacia.EditValue, tVyrobnaOperacia)

                If operacia.DajRallevik_MaxPocetPouzitiCislaBoxu > 0 Then
                    layCisloBoxu.ContentVisible = True
                    layNevyzadovatCisloBoxu.ContentVisible = True
                End If
            End If
        End If
    End Sub

    Private Sub NastavViditelnostSeriovehoCisla()
        laySerioveCislo.ContentVisible = False

        If Loaded Then
            If MaLookUpHodnotu(BGridLookUpEditOperacia) Then
                Dim operacia As tVyrobnaOperacia = CType(BGridLookUpEditOperacia.EditValue, tVyrobnaOperacia)

                If operacia.DajRallevik_NahravatSerioveCislo Then
                    laySerioveCislo.ContentVisible = True
                End If
            End If
        End If
    End Sub

    Private Sub NastavViditelnostCislaPanelu()
        layCisloPanelu.ContentVisible = False

        If Loaded Then
            If MaLookUpHodnotu(BGridLookUpEditOperacia) Then
                Dim operacia As tVyrobnaOperacia = CType(BGridLookUpEditOperacia.EditValue, tVyrobnaOperacia)

                If operacia.DajRallevik_NahravatCisloPanelu Then
                    layCisloPanelu.ContentVisible = True
                End If
            End If
        End If
    End Sub

    Private Sub NastavViditelnostPoznamky()
        layPozn.ContentVisible = False

        If Loaded Then
            If MaLookUpHodnotu(BGridLookUpEditOperacia) Then
                Dim operacia As tVyrobnaOperacia = CType(BGridLookUpEditOperacia.EditValue, tVyrobnaOperacia)

                If operacia.DajRallevik_JeSkenovaniePoznamka Then
                    layPozn.ContentVisible = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the box number for carry-over and drops the shared one. On a rule error it shows the
    ''' message, clears the field and refocuses it; otherwise focus moves to panel or serial.
    ''' </summary>
    Private Sub BTextEditCisloBoxu_Validated(sender As Object, e As EventArgs) Handles BTextEditCisloBoxu.Validated
        aktualneCisloBoxu = BTextEditCisloBoxu.EditValue?.ToString
        nasledujuceCisloBoxu = Nothing

        ' ValidujPravidlo returns a tuple: Item1 is whether the rule failed, Item2 the error type,
        ' Item3 the message.
        Dim chyba As (Boolean, ErrorType, String) = EditObjekt.ValidujPravidlo(NameOf(EditObjekt.CisloBoxu))
        If chyba.Item1 = True Then
            Info.Zakaz(chyba.Item3)
            BTextEditCisloBoxu.EditValue = Nothing
            If Loaded Then
                BeginInvoke(
                Sub()
                    ActiveControl = BTextEditCisloBoxu
                End Sub)
            Else
                controlToSetAsActineOnShown = BTextEditCisloBoxu
            End If
            Exit Sub
        End If

        Dim povolenyControl As bTextEdit = If(layCisloPanelu.ContentVisible, BTextEditCisloPanelu, BTextEditSerioveCislo)
        If Loaded Then
            BeginInvoke(
            Sub()
                ActiveControl = povolenyControl
            End Sub)
        Else
            controlToSetAsActineOnShown = povolenyControl
        End If
    End Sub

    ''' <summary>
    ''' Writes the panel number to the entity; an empty value stops here without validation or focus
    ''' change.
    ''' </summary>
    Private Sub BTextEditCisloPanelu_Validated(sender As Object, e As EventArgs) Handles BTextEditCisloPanelu.Validated
        EditObjekt.CisloPanelu = BTextEditCisloPanelu.EditValue?.ToString
        If EditObjekt.CisloPanelu.IsEmpty Then Exit Sub

        Dim chyba As (Boolean, ErrorType, String) = EditObjekt.ValidujPravidlo(NameOf(EditObjekt.CisloPanelu))
        If chyba.Item1 = True Then
            Info.Zakaz(chyba.Item3)
            EditObjekt.CisloPanelu = Nothing
            BTextEditCisloPanelu.EditValue = Nothing
            If Loaded Then
                BeginInvoke(
                Sub()
                    ' Focus is not pulled back if the DataMatrix field already has it, so a new
                    ' scan in progress is not interrupted.
                    If Not BTextEditDataMatrix.ContainsFocus Then ActiveControl = BTextEditCisloPanelu
                End Sub)
            Else
                controlToSetAsActineOnShown = BTextEditCisloPanelu
            End If
            Exit Sub
        End If

        If laySerioveCislo.ContentVisible Then
            If Loaded Then
                BeginInvoke(
                Sub()
                    ActiveControl = BTextEditSerioveCislo
                End Sub)
            Else
                controlToSetAsActineOnShown = BTextEditSerioveCislo
            End If
        Else
            ' Without a serial number the panel is the last scanned value, so a new record is
            ' saved automatically and the form set to close and open the next one.
            If EditMod = EditMod.Novy Then
                jeAutomatickeOtvorenieNoveho = True
                BeginInvoke(
                Sub()
                    UcStyriEditTlacitka1.cmdUlozit.PerformClick()
                End Sub)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Set before an automatic save; on a successful save the form closes and the parent panel
    ''' opens a new record.
    ''' </summary>
    Private jeAutomatickeOtvorenieNoveho As Boolean = False
    ''' <summary>
    ''' Parent panel captured at automatic close; FormClosed uses it to start the next new record.
    ''' </summary>
    Private odlozenyPanelNaVolanieOtvoreniaNoveZaznamu As uPanelGrid

    ''' <summary>
    ''' Clears every shared carry-over value first; a successful save sets them again. The trimmed
    ''' serial number is checked against the rule and, if it differs from the previous value, the
    ''' record is saved automatically.
    ''' </summary>
    Private Sub BTextEditSerioveCislo_Validated(sender As Object, e As EventArgs) Handles BTextEditSerioveCislo.Validated
        nasledujuciDataMatrix = Nothing
        nasledujuceCisloBoxu = Nothing
        nasledujuceCisloPanelu = Nothing
        nasledujuceCisloPaneluDataMatrix = Nothing
        Dim h As String = CType(sender, bTextEdit).EditValue?.ToString
        Dim s As String = h
        Dim p As String = CType(sender, bTextEdit).OldEditValue?.ToString
        If h.IsEmpty Then Exit Sub

        s = h.Trim
        EditObjekt.SerioveCislo = s
        Dim chyba As (Boolean, ErrorType, String) = EditObjekt.ValidujPravidlo(NameOf(EditObjekt.SerioveCislo))
        If chyba.Item1 = True Then
            Info.Zakaz(chyba.Item3)
            EditObjekt.SerioveCislo = Nothing
            BTextEditSerioveCislo.EditValue = Nothing
            If Loaded Then
                BeginInvoke(
                Sub()
                    ActiveControl = BTextEditSerioveCislo
                End Sub)
            Else
                controlToSetAsActineOnShown = BTextEditSerioveCislo
            End If
            Exit Sub
        End If

        ' Under Option Compare Text this comparison ignores case: changing "ab12" to "AB12" does
        ' not save.
        Dim zmena As Boolean = If(s <> p, True, False)
        If zmena Then
            jeAutomatickeOtvorenieNoveho = True
            BeginInvoke(
                Sub()
                    UcStyriEditTlacitka1.cmdUlozit.PerformClick()
                End Sub)
        End If
    End Sub
    ''' <summary>
    ''' After close, the parent panel's New button is clicked through its own BeginInvoke. The field
    ''' is cleared first so the new record is opened only once.
    ''' </summary>
    Private Sub EditUkolovyListokSkenovanieRallevik_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If odlozenyPanelNaVolanieOtvoreniaNoveZaznamu IsNot Nothing Then
            Dim pom = odlozenyPanelNaVolanieOtvoreniaNoveZaznamu
            odlozenyPanelNaVolanieOtvoreniaNoveZaznamu = Nothing
            pom.BeginInvoke(
                Sub()
                    pom.BarButtonItemNovy.PerformClick()
                End Sub)
        End If
    End Sub

    ''' <summary>
    ''' Checks row order, box, panel and serial in that order. Only Critical errors cancel, and the
    ''' first failure stops the save and focuses its field. Then the entity's full validation runs,
    ''' and on success the carry-over values for the next record are prepared.
    ''' </summary>
    Private Sub EditUkolovyListokSkenovanieRallevik_BeforeValidate_SaveCancelable(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.BeforeValidate_SaveCancelable
        Dim chyba As (Boolean, ErrorType, String)

        EditObjekt.NevyzadovatCisloBoxu = BCheckEditNevyzadovatCisloBoxu.Checked
        chyba = EditObjekt.ValidujPravidlo(NameOf(EditObjekt.PoradoveCislo))

        If chyba.Item1 = True AndAlso chyba.Item2 = ErrorType.Critical Then
            Info.Zakaz(chyba.Item3)
            e.Cancel = True
            BTextEditCisloBoxu.EditValue = Nothing
            BTextEditSerioveCislo.EditValue = Nothing
            BeginInvoke(
                Sub()
                    ActiveControl = BSpinEditPoradoveCislo
                End Sub)
            Exit Sub
        End If

        chyba = EditObjekt.ValidujPravidlo(NameOf(EditObjekt.CisloBoxu))

        If chyba.Item1 = True AndAlso chyba.Item2 = ErrorType.Critical Then
            Info.Zakaz(chyba.Item3)
            e.Cancel = True
            BTextEditCisloBoxu.EditValue = Nothing
            BTextEditSerioveCislo.EditValue = Nothing
            BeginInvoke(
                Sub()
                    ActiveControl = BTextEditCisloBoxu
                End Sub)
            Exit Sub
        End If

        chyba = EditObjekt.ValidujPravidlo(NameOf(EditObjekt.CisloPanelu))
        If chyba.Item1 = True AndAlso chyba.Item2 = ErrorType.Critical Then
            Info.Zakaz(chyba.Item3)
            e.Cancel = True
            BTextEditCisloPanelu.EditValue = Nothing
            BTextEditSerioveCislo.EditValue = Nothing
            BeginInvoke(
                Sub()
                    ActiveControl = BTextEditCisloPanelu
                End Sub)
            Exit Sub
        End If

        chyba = EditObjekt.ValidujPravidlo(NameOf(EditObjekt.SerioveCislo))
        If chyba.Item1 = True AndAlso chyba.Item2 = ErrorType.Critical Then
            Info.Zakaz(chyba.Item3)
            e.Cancel = True
            BTextEditSerioveCislo.EditValue = Nothing
            BeginInvoke(
                Sub()
                    ActiveControl = BTextEditSerioveCislo
                End Sub)
            Exit Sub
        End If

        AplikaciaWin.WaitCursorStart()
        Dim p As Boolean = EditObjekt.Validacia
        AplikaciaWin.WaitCursorEnd()

        ' The save is refused when Validacia returns False or leaves any message, even if it
        ' returned True.
        If Not p OrElse EditObjekt.ValidacnaSprava.IsNotEmpty Then
            Info.Zakaz("Záznam nie je možné uložiť: " & EditObjekt.ValidacnaSprava)
            e.Cancel = True
            BTextEditSerioveCislo.EditValue = Nothing
            BeginInvoke(
                Sub()
                    ActiveControl = BTextEditSerioveCislo
                End Sub)
        Else
            ' Replaces the placeholder date set in Load with the save time.
            If EditObjekt.Datum = CDate("00:00:00") Then
                EditObjekt.Datum = Now
            End If

            nasledujuciDataMatrix = aktualnyDataMatrix
            nasledujuceCisloBoxu = aktualneCisloBoxu
            ' The panel number is carried over only when the operation records both panel and
            ' serial, so further serial numbers can be scanned under the same panel for the same
            ' DataMatrix.
            If layCisloPanelu.ContentVisible AndAlso laySerioveCislo.ContentVisible AndAlso EditObjekt.CisloPanelu.IsNotEmpty AndAlso aktualnyDataMatrix.IsNotEmpty Then
                nasledujuceCisloPanelu = EditObjekt.CisloPanelu
                nasledujuceCisloPaneluDataMatrix = aktualnyDataMatrix
            Else
                nasledujuceCisloPanelu = Nothing
                nasledujuceCisloPaneluDataMatrix = Nothing
            End If

            ' Closing is deferred so the save finishes first; the parent panel is taken before
            ' Close for use in FormClosed.
            If jeAutomatickeOtvorenieNoveho Then
                BeginInvoke(
                Sub()
                    odlozenyPanelNaVolanieOtvoreniaNoveZaznamu = Me.ParentPanel
                    Me.Close()
                End Sub)
            End If
        End If
    End Sub

End Class
End Namespace
