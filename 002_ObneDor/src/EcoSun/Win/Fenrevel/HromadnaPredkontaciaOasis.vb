' Collects the settings for a bulk run through data bindings into a
' HromadnaPredkontaciaOasisHelper and then hands that helper to
' PrepoctyOasis.HromadnaPredkontacia. The constructor stores oTpoh and calls Inicializacia, which
' creates the unit of work and the helper, binds every editor to the helper and sets up
' validation. The Load handler fills default dates, shows the layout items that match oTpoh and
' only then turns on range-dependent visibility. The run button commits pending edits, validates
' and shows the returned text.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Text
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel

Public Class HromadnaPredkontaciaOasis
    Inherits bXtraFormParam
    ''' <summary>
    ''' Created once in Inicializacia; the document-type view and the card lookup query read from
    ''' it.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Fixed at construction; it filters the document types, picks which card lookup is enabled and
    ''' visible, and is appended to the group title.
    ''' </summary>
    Private oTpoh As eTpoh
    ''' <summary>
    ''' Every editor on the form is bound to a property of this object, which is passed as a whole
    ''' to HromadnaPredkontacia.
    ''' </summary>
    Public EditObject As HromadnaPredkontaciaOasisHelper
    Private _lQueryHelperNesklKarta As QueryHelper

    ''' <summary>
    ''' Built lazily on first read and shared by both card lookups; it needs Uow, so it must not be
    ''' read before Inicializacia has created Uow.
    ''' </summary>
    Private ReadOnly Property lQueryHelperNesklKarta As QueryHelper
        Get
            If (_lQueryHelperNesklKarta Is Nothing) Then
                _lQueryHelperNesklKarta = New QueryHelper(New DevExpress.Xpo.XPQuery(Of tKartaNeskladova)(Uow), Nothing, "New(Oid)", "", "")
            End If
            Return _lQueryHelperNesklKarta
        End Get
    End Property

    Private _dataTableObdo As DataTable = Nothing
    ''' <summary>
    ''' Stays False until the end of Load, so ZmenRozsahPredkontacie ignores value changes raised
    ''' while the bindings are set up.
    ''' </summary>
    Private loadovane As Boolean = False

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lTpoh As eTpoh)
        MyBase.New(lAplikaciaWin)
        ' toto volanie je vyzadovane dizajnerom Windows Form
        InitializeComponent()

        ' Pridajte akykolvek inicializacny kod po InitializeComponent
        oTpoh = lTpoh
        ' Uses the enum name of oTpoh, so forms opened with different oTpoh values get different
        ' names.
        RozlisovaciNazovpreHodnoty = oTpoh.ToString()
        Inicializacia()
    End Sub

    Private Sub Inicializacia()
        ' In the designer no unit of work or helper is created, and Uow and EditObject remain
        ' Nothing.
        If Systemove.IsDesignMode Then Return
        Uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        EditObject = New HromadnaPredkontaciaOasisHelper(CType(Uow.AplikaciaData, AplikaciaDataEcosun))
        EditObject.Tpoh = oTpoh
        ' For a calendar year, NastavObdobia gets 0 as the period; otherwise it gets the current
        ' Obdobie together with AppRok.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavObdobia(_dataTableObdo, BGridLookUpEditObdobie, 0, False)
        Else
            SpolFun.NastavObdobia(_dataTableObdo, BGridLookUpEditObdobie, Uow.AplikaciaData.ROT.Obdobie, False, Uow.AplikaciaData.ROT.AppRok)
        End If

        ' OnPropertyChanged writes each selection into EditObject.Obdobie as soon as it changes.
        BGridLookUpEditObdobie.DataBindings.Add("EditValue", EditObject, NameOf(HromadnaPredkontaciaOasisHelper.Obdobie), True, DataSourceUpdateMode.OnPropertyChanged)

        ' Typ dokladu
        BindXpoLookupView(BLookUpEditXpcTypDokladu, "KodNazov", DataSpolFun.GetView(Of tDokladTyp)(Uow, CriteriaOperator.Parse("TypPohybu.Tpoh = ?", oTpoh), Nothing), "TypDokladu", {"Kod", "Nazov", "$KodNazov"}, EditObject, 0, -1, "EditValueObject")

        BindRadioGroupWithEnum(BRadioGroupRozsah, GetType(HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie), NameOf(HromadnaPredkontaciaOasisHelper.RozsahPredkontacie), EditObject)
        BindRadioGroupWithEnum(BRadioGroupNacitanieUctov, GetType(HromadnaPredkontaciaOasisHelper.eNacitanieUctov), NameOf(HromadnaPredkontaciaOasisHelper.NacitanieUctov), EditObject)

        BindXpoCheckEdit(BCheckEditVyplUctyNeprepisuj, NameOf(HromadnaPredkontaciaOasisHelper.NeprepisovatVyplneneUcty), EditObject)
        BindXpoCheckEdit(BCheckEditVyplHSNeprepisuj, NameOf(HromadnaPredkontaciaOasisHelper.NeprepisovatVyplneneHS), EditObject)
        BindXpoTextEdit(BDateEditDo, NameOf(HromadnaPredkontaciaOasisHelper.DatumDo), EditObject, , True)
        BindXpoTextEdit(BDateEditOd, NameOf(HromadnaPredkontaciaOasisHelper.DatumOd), EditObject, , True)

        ' Both lookups start disabled; the check below enables at most one, so for any oTpoh other
        ' than VE or PE both stay disabled.
        BSearchLookUpEditVENesklKarta.Enabled = False
        BSearchLookUpEditPENesklKarta.Enabled = False
        BindSearchLookUpEditLinq(BSearchLookUpEditVENesklKarta, "Katalog.Cislo", lQueryHelperNesklKarta, NameOf(HromadnaPredkontaciaOasisHelper.ZaokVENesklKarta), {"Katalog.Cislo", "Katalog.Nazov"}, EditObject, 0, 750)
        BindSearchLookUpEditLinq(BSearchLookUpEditPENesklKarta, "Katalog.Cislo", lQueryHelperNesklKarta, NameOf(HromadnaPredkontaciaOasisHelper.ZaokPENesklKarta), {"Katalog.Cislo", "Katalog.Nazov"}, EditObject, 0, 750)

        If oTpoh = eTpoh.VE Then
            BSearchLookUpEditVENesklKarta.Enabled = True
        ElseIf oTpoh = eTpoh.PE Then
            BSearchLookUpEditPENesklKarta.Enabled = True
        End If

        InitValidationRules()
    End Sub

    Dim customValidationRuleDatumOdDo As ValidationRuleDatumOdDo
    Dim compareValidationIsNotBlank As ValidationNieJePrazdny

    Private Sub InitValidationRules()
        ' Editors whose layout content is hidden are skipped, so the date rule and the period rule
        ' only apply while their range option shows them.
        dxValidationProvider1.ValidateHiddenControls = False
        ' One rule instance is attached to both date editors, so validating either one checks Od
        ' against Do.
        customValidationRuleDatumOdDo = New ValidationRuleDatumOdDo("1", BDateEditOd, BDateEditDo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        compareValidationIsNotBlank = New ValidationNieJePrazdny()

        dxValidationProvider1.SetValidationRule(BDateEditOd, customValidationRuleDatumOdDo)
        dxValidationProvider1.SetValidationRule(BDateEditDo, customValidationRuleDatumOdDo)
        dxValidationProvider1.SetValidationRule(BGridLookUpEditObdobie, compareValidationIsNotBlank)
    End Sub
    ''' <summary>
    ''' Hides all three range editors and then shows only what the chosen value needs: ZaObdobie
    ''' shows the period, RozsahDatumov shows both dates, and OznacX, OznaxV and Vsetky show none.
    ''' </summary>
    Private Sub ZmenRozsahPredkontacie(ByVal akaHodnota As HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie)
        If loadovane Then
            LayoutControlItemObdobie.ContentVisible = False
            LayoutControlItemDateOd.ContentVisible = False
            LayoutControlItemDateDo.ContentVisible = False
            Select Case akaHodnota
                Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.ZaObdobie
                    LayoutControlItemObdobie.ContentVisible = True
                Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.OznacX
                Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.OznaxV
                Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.RozsahDatumov
                    LayoutControlItemDateOd.ContentVisible = True
                    LayoutControlItemDateDo.ContentVisible = True
                Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.Vsetky
            End Select
        End If
    End Sub

    Private Sub nastavObdobia()
    End Sub

    ''' <summary>
    ''' Runs on every change of the range radio group; the edit value is cast directly to the enum.
    ''' </summary>
    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupRozsah.EditValueChanged
        ZmenRozsahPredkontacie(CType((BRadioGroupRozsah.EditValue), HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie))
    End Sub

    ''' <summary>
    ''' Defaults the date range to the current period. In a calendar year, for Obdobie 2 the end day
    ''' comes from Date.DaysInMonth and is 28 or 29 depending on the year. Otherwise AppRok supplies
    ''' the period's start and end.
    ''' </summary>
    Private Sub GenerAutoPredkontacii_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            BDateEditOd.EditValue = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)
            BDateEditDo.EditValue = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, Date.DaysInMonth(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie))
        Else
            BDateEditOd.EditValue = AplikaciaData.ROT.AppRok.ZaciatokObdobia(AplikaciaData.ROT.Obdobie)
            BDateEditDo.EditValue = AplikaciaData.ROT.AppRok.KoniecObdobia(AplikaciaData.ROT.Obdobie)
        End If
        LayoutControlItemVE.ContentVisible = False
        LayoutControlItemPE.ContentVisible = False
        If oTpoh = eTpoh.VE Then
            LayoutControlItemVE.ContentVisible = True
        ElseIf oTpoh = eTpoh.PE Then
            LayoutControlItemPE.ContentVisible = True
        End If
        ' The oTpoh name is added to the title each time Load runs.
        LayoutControlGroupDokl.Text = LayoutControlGroupDokl.Text & " " & oTpoh.ToString
        ' Set before the call below so the visibility for the initial range value is applied now.
        loadovane = True
        ZmenRozsahPredkontacie(CType((BRadioGroupRozsah.EditValue), HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie))
    End Sub


    ''' <summary>
    ''' Closes the form without running anything.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredkont.Click
        Dim helper As PrepoctyOasis

        ' Pushes any value still being edited into EditObject, so validation and the run see the
        ' latest input.
        BindingContext.Item(EditObject).EndCurrentEdit()
        ' Runs only when all visible rules pass. The progress handler is attached just for the
        ' call, and removing it afterwards keeps repeated clicks from stacking handlers. The
        ' returned StringBuilder text is shown to the user.
        If dxValidationProvider1.ValidateEx() Then
            helper = New PrepoctyOasis(AplikaciaData)
            AddHandler helper.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            Dim oSB As StringBuilder = helper.HromadnaPredkontacia(EditObject)
            RemoveHandler helper.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            Info.Oznam(oSB.ToString)
        Else
        End If
    End Sub
End Class
End Namespace
