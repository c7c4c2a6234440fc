' Parameter form that builds an accounting batch for fixed assets from a chosen period, optional
' asset movements and optional depreciation, and computes the depreciation document number.
' Controls are bound to the shared GenerovanieDavkyPu object. Changing the period, the document
' type or the depreciation checkbox recomputes the next number through NastavCisloDokladu.
' Generation runs only after validation passes, either as a check or with writing. The result is
' shown in a GridDavka dialog, and then the generator's unit of work is released.
Option Explicit On

Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Imports ObneDor.Fw.Data
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Namespace EcoSun.Win.Pu
Public Class FormGenerovanieUctDavkyMajetok
    Inherits bXtraFormParam


    ''' <summary>
    ''' Used to load the global settings and the document type lookup, and committed only when the
    ''' form is closed with the end button.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Public gdo As GenerovanieDavkyPu
    Dim dtObdo As DataTable = Nothing
    Private compareValidationIsNotBlank As ValidationNieJePrazdny
    Private ngo As tNastaveniaPuGlobal

    Public ReadOnly Property EditObject() As Object
        Get
            Return gdo
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicializacia()
    End Sub

    Private Sub Inicializacia()
        ' The designer has no application data, so setup stops before a unit of work is created.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        Uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        ngo = Uow.GetObjectByOid(Of tNastaveniaPuGlobal)(CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu)
        gdo = New GenerovanieDavkyPu(Uow.AplikaciaData)
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(dtObdo, bLookUpEditObdobie, 0, False)
        Else
            SpolFun.NastavObdobia(dtObdo, bLookUpEditObdobie, Uow.AplikaciaData.ROT.Obdobie, False, Uow.AplikaciaData.ROT.AppRok)
        End If

        SpolFun.BindXpoCheckEdit(BCheckEditPohyby, "PohybyMajetok", gdo)
        SpolFun.BindXpoCheckEdit(BCheckEditOdpisy, "OdpisyMajetok", gdo)

        ' The chosen type is bound to the DruhDokladuOdpisyMajetok property of the global settings
        ' object ngo, so it is saved by the commit in the end button handler.
        SpolFun.BindXpoLookupView(BLookUpEditDruhDokladu, "Druh", DataSpolFun.GetView(Of tDruhUctDokladu)(Uow, Nothing, Nothing),
                       _frmEditDetail.BindProperty("DruhDokladuOdpisyMajetok"), _
                       New String() {"Druh", "Nazov"}, ngo, 0, -1, "EditValueObject")

        ' OnPropertyChanged writes the period into gdo as soon as the edit value changes, not only
        ' when focus leaves the control.
        bLookUpEditObdobie.DataBindings.Add("EditValue", gdo, "Obdobie", True, DataSourceUpdateMode.OnPropertyChanged)
        NastavLayout()
        ' Runs after the bindings so the number is computed from the initial period and document
        ' type.
        NastavCisloDokladu()
        InitValidationRules()
    End Sub

    Private Sub NastavCisloDokladu()
        Dim ciselko As Long = 0

        ' Assigning Nothing gives DateTime.MinValue, which is what DajDalsieCislo receives when no
        ' period is chosen.
        Dim vybraneObdobie As DateTime = Nothing

        If Not gdo.Obdobie.IsEmpty Then
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                ' For a calendar year, period "3" gives the 1st of month 3. Adding one month and
                ' subtracting one day gives the last day of month 3.
                Dim datOdb As New Date(Uow.AplikaciaData.ROT.AppRok.Rok, CInt(gdo.Obdobie), 1)
                datOdb = datOdb.AddMonths(1)

                vybraneObdobie = datOdb.AddDays(-1.0)
            Else
                vybraneObdobie = Uow.AplikaciaData.ROT.AppRok.KoniecObdobia(CInt(gdo.Obdobie))
            End If

        End If

        If gdo.DruhDokladuOdpisy IsNot Nothing Then
            gdo.DruhDokladuOdpisy.DeepReloadBezKolekcii()
            ' The type is reloaded first, so the next number comes from its stored state. Without
            ' a type the number stays 0.
            ciselko = gdo.DruhDokladuOdpisy.DajDalsieCislo(vybraneObdobie, -1)

        End If

        BCalcEditCisloDokladu.EditValue = ciselko
        gdo.CisloDokladuOdpisy = ciselko
    End Sub


    Private Sub InitValidationRules()
        ' Hidden controls are skipped, so only the visible period lookup must be non-blank.
        dxValidationProvider1.ValidateHiddenControls = False
        compareValidationIsNotBlank = New ValidationNieJePrazdny
        dxValidationProvider1.SetValidationRule(bLookUpEditObdobie, compareValidationIsNotBlank)
    End Sub

    Private Sub GenerAutoPredkontacii_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        ' Commits settings changes, such as the document type, before closing.
        Uow.CommitChanges()
        Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredkont.Click
        GenerujDavku(True)
    End Sub
    Private Sub BSimpleButtonKontrola_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKontrola.Click
        GenerujDavku(False)
    End Sub

    Private Sub GenerujDavku(zapis As Boolean)
        ' Pushes pending edits from the bound controls into gdo before it is validated and used.
        BindingContext(gdo).EndCurrentEdit()

        Dim vPorusenePravidla As Boolean = False


        If dxValidationProvider1.ValidateEx() Then

            ' Progress events are forwarded only during generation and unhooked afterwards, so
            ' repeated runs do not stack handlers.
            AddHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            gdo.Zapis = zapis
            ' The value in the number field is used, so a number the user typed overrides the
            ' computed one.
            gdo.CisloDokladuOdpisy = CLng(BCalcEditCisloDokladu.EditValue)
            gdo.GenerovanieUctovnejDavky()
            RemoveHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress


            If zapis Then
                ' If the commit fails, the broken rules are listed, and the flag makes the grid's
                ' panel functions visible.
                If Not gdo.Commit Then
                    SpolFun.ZobrazitZoznamPorusenychPravidiel(gdo.PorusenePravidla, "Dávka obsahuje záznamy s porušenými pravidlami")
                    vPorusenePravidla = True
                End If
            End If

        End If

        ' Only when writing, and only when journal documents were returned into the batch, their
        ' items are filled in and the user is warned with the list.
        If zapis And Not gdo.VrateneDoDavkyText.IsEmpty Then
            gdo.DoplnPolozkyDokladov()
            Info.Vystraha("Pri generovaní dávky boli zlúčené podľa druhu dokladu a čísla", _
                          "účtovné doklady so zaúčtovanými dokladmi.", _
                          "Do dávky boli z denníka vrátené nasledovné účtovné doklady:", _
                          gdo.VrateneDoDavkyText)
        End If

        ' Writing opens the batch in edit mode. A check opens it in add mode.
        Dim rezim As eRezimDennika = If(zapis, eRezimDennika.Editovat, eRezimDennika.Pridavat)
        Dim frmTlS As New GridDavka(AplikaciaWin, gdo.Davka, rezim, gdo.CisloDavky)
        frmTlS.FunkcieNaUPanelGrideVisibility = vPorusenePravidla
        frmTlS.ShowDialog()
        gdo.ReleaseUow()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub bLookUpEditObdobie_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles bLookUpEditObdobie.EditValueChanged
        ' An empty selection falls back to period 1.
        gdo.Obdobie = CStr(If(DataSpolFun.MaHodnotu(bLookUpEditObdobie.EditValue), bLookUpEditObdobie.EditValue, 1))
        NastavCisloDokladu()
    End Sub

    Private Sub BLookUpEditDruhDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDruhDokladu.EditValueChanged
        ' Clearing the lookup sets the type to Nothing, so the recomputed number becomes 0.
        gdo.DruhDokladuOdpisy = CType(If(DataSpolFun.MaHodnotu(BLookUpEditDruhDokladu.EditValue), BLookUpEditDruhDokladu.EditValueObject, Nothing), tDruhUctDokladu)
        NastavCisloDokladu()

    End Sub

    Private Sub BCheckEditOdpisy_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditOdpisy.CheckedChanged
        NastavLayout()
        NastavCisloDokladu()

    End Sub

    Private Sub NastavLayout()
        ' The document type and number apply only to depreciation, so they are shown only while
        ' that option is checked.
        layDruhDokladuOdpisy.ContentVisible = BCheckEditOdpisy.Checked
        layCisloDokladuOdpisy.ContentVisible = BCheckEditOdpisy.Checked
    End Sub
End Class
End Namespace
