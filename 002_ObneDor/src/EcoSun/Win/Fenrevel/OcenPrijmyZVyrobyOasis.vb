' Collects the parameters for valuing production income and runs that valuation. The constructor
' creates a unit of work and a HromadnaPredkontaciaOasisHelper, then data-binds the period lookup,
' document-type lookup, range radio group and date editors to it. Load fills default dates and
' only then lets the range choice hide or show the period and date fields. The run button commits
' pending edits, validates, and passes the helper to PrepoctyOasis.OceneniePrijmovZVyroby, whose
' text result is shown to the user.
Imports System.Text
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.HromadnaPredkontaciaOasisHelper
Imports ObneDor.Fw.Win.SpolFun

Namespace EcoSun.Win.Fenrevel
Public Class OcenPrijmyZVyrobyOasis
    Inherits bXtraFormParam


    ''' <summary>
    ''' Created in Inicializacia. The lookups and the lazy query helper read through this unit of
    ''' work.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Dim oTpoh As eTpoh
    Private _dataTableObdo As DataTable = Nothing
    Private compareValidationIsNotBlank As ValidationNieJePrazdny
    Private customValidationRuleDatumOdDo As ValidationRuleDatumOdDo
    ''' <summary>
    ''' Stays False until Load finishes, so ZmenRozsahPredkontacie ignores radio changes raised
    ''' while bindings are set up in the constructor.
    ''' </summary>
    Private loadovane As Boolean = False

    Public EditObject As HromadnaPredkontaciaOasisHelper
    Private _lQueryHelperNesklKarta As QueryHelper
    ''' <summary>
    ''' Built on first read and then reused. It queries through Uow, so it is only usable after
    ''' Inicializacia has created it.
    ''' </summary>
    Private ReadOnly Property lQueryHelperNesklKarta As QueryHelper
        Get
            If _lQueryHelperNesklKarta Is Nothing Then
                _lQueryHelperNesklKarta = New QueryHelper(New XPQuery(Of tKartaNeskladova)(Uow), Nothing, "New(Oid)", "", "")
            End If
            Return _lQueryHelperNesklKarta
        End Get
    End Property

    Public Sub New(lAplikaciaWin As AplikaciaWin, lTpoh As eTpoh)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        oTpoh = lTpoh
        ' Uses the enum name of the movement type as the distinguishing name. It is set before
        ' Inicializacia runs.
        RozlisovaciNazovpreHodnoty = oTpoh.ToString
        Inicializacia()

    End Sub

    Private Sub Inicializacia()
        ' In the designer no unit of work or bindings are created.
        If Systemove.IsDesignMode Then Exit Sub

        Uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)
        EditObject = New HromadnaPredkontaciaOasisHelper(Uow.AplikaciaData)
        EditObject.Tpoh = oTpoh

        ' A calendar year lists periods from 0 without passing the year. Otherwise the current
        ' period and AppRok are passed.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            NastavObdobia(_dataTableObdo, BGridLookUpEditObdobie, 0, False)
        Else
            NastavObdobia(_dataTableObdo, BGridLookUpEditObdobie, Uow.AplikaciaData.ROT.Obdobie, False, Uow.AplikaciaData.ROT.AppRok)
        End If
        BGridLookUpEditObdobie.DataBindings.Add("EditValue", EditObject, "Obdobie", True, DataSourceUpdateMode.OnPropertyChanged)

        ' Offers only document types whose movement type code is 152 or 151.
        Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse("TypPohybu.Kod = ?", 152)
        lCriteria = CriteriaOperator.Or(lCriteria, CriteriaOperator.Parse("TypPohybu.Kod = ?", 151))

        BindXpoLookupView(BLookUpEditXpcTypDokladu, "KodNazov", DataSpolFun.GetView(Of tDokladTyp)(Uow, lCriteria, Nothing), "TypDokladu", {"Kod", "Nazov", "$KodNazov"}, EditObject, 0, True, "EditValueObject")
        BindRadioGroupWithEnum(BRadioGroupRozsah, GetType(HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie), "RozsahPredkontacie", EditObject)

        ' The empty-lookup text reads "all documents of type 152" and is set only when Drararo is
        ' False.
        If Not AplikaciaData.SpolocneAppData.Drararo Then
            BLookUpEditXpcTypDokladu.Properties.NullText = "Všetky doklady typu 152"
        End If

        BindXpoTextEdit(BDateEditDo, "DatumDo", EditObject, Nothing, True)
        BindXpoTextEdit(BDateEditOd, "DatumOd", EditObject, Nothing, True)

        InitValidationRules()
    End Sub

    Private Sub InitValidationRules()
        dxValidationProvider1.ValidateHiddenControls = False
        customValidationRuleDatumOdDo = New ValidationRuleDatumOdDo("1", BDateEditOd, BDateEditDo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        compareValidationIsNotBlank = New ValidationNieJePrazdny
        dxValidationProvider1.SetValidationRule(BDateEditOd, customValidationRuleDatumOdDo)
        dxValidationProvider1.SetValidationRule(BDateEditDo, customValidationRuleDatumOdDo)
        dxValidationProvider1.SetValidationRule(BGridLookUpEditObdobie, compareValidationIsNotBlank)
    End Sub

    Private Sub ZmenRozsahPredkontacie(akaHodnota As HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie)
        If Not loadovane Then Return

        ' Every optional field is hidden first, and each case shows only its own. ZaObdobie shows
        ' the period, RozsahDatumov shows both dates, and OznacX, OznaxV and Vsetky show none.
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

    End Sub

    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupRozsah.EditValueChanged
        ' The radio value is cast to Integer and converted to the enum on the call.
        ZmenRozsahPredkontacie(CType(BRadioGroupRozsah.EditValue, Integer))
    End Sub

    Private Sub GenerAutoPredkontacii_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' In a calendar year the period is used as the month. For example, period 2 gives day 1 to
        ' DaysInMonth of month 2 of Rok, which is 29 in a leap year. Other years take the period
        ' bounds from AppRok.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            BDateEditOd.EditValue = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1)
            BDateEditDo.EditValue = New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, Date.DaysInMonth(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie))
        Else
            BDateEditOd.EditValue = AplikaciaData.ROT.AppRok.ZaciatokObdobia(AplikaciaData.ROT.Obdobie)
            BDateEditDo.EditValue = AplikaciaData.ROT.AppRok.KoniecObdobia(AplikaciaData.ROT.Obdobie)
        End If

        ' The flag is set before the call so the guard lets it through. This makes the visible
        ' fields match the radio value already selected.
        loadovane = True
        ZmenRozsahPredkontacie(CType(BRadioGroupRozsah.EditValue, Integer))
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonPredkont_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredkont.Click
        ' Pushes values still held in the editors into EditObject, so validation and the valuation
        ' see the latest input.
        BindingContext(EditObject).EndCurrentEdit()

        If dxValidationProvider1.ValidateEx Then

            Dim najdObj As New PrepoctyOasis(AplikaciaData)
            ' Progress events go to the application window while the valuation runs, and the
            ' handler is detached once the call returns.
            AddHandler najdObj.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            ' The checkbox value is passed as the only-zero flag. The returned StringBuilder holds
            ' the text reported to the user.
            Dim sb As StringBuilder = najdObj.OceneniePrijmovZVyroby(EditObject, CType(BCheckEditIbaNulove.EditValue, Boolean))
            RemoveHandler najdObj.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            Info.Oznam(sb.ToString)
        End If
    End Sub

End Class
End Namespace
