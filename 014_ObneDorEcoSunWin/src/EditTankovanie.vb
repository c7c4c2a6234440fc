' Provides an edit form for a cost record (tNakladSC) that binds its controls to the record's
' fields, presets a default VAT rate, currency and date, and keeps the net price, gross price and
' price per quantity in step. The constructor that takes parameters runs InitProperties, which
' binds the controls and sets the defaults. The Validated handlers then recompute the dependent
' values by writing to the other controls rather than to the record.
Option Compare Text

Public Class EditTankovanie
    Inherits ObneDor.Fw.Win._frmEditDetail
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The base constructor runs first, so EditObject and EditUnitOfWork are available when
    ''' InitProperties runs after InitializeComponent.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub
    ''' <summary>
    ''' Each lookup gets its own collection built on the form's EditUnitOfWork, so the object picked
    ''' in a lookup lives in the same unit of work as the edited record.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoDateEdit(BDateEditDatum, Data.tNakladSC.Fields.DatumCerpania.PropertyName)
        BindXpoLookup(BLookUpEditXnoMotVozidlo, Data.tMotoroveVozidlo.Fields.VozidloNazov.PropertyName, New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tMotoroveVozidlo)), "SCVozidlo!", Data.tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, Data.tMotoroveVozidlo.Fields.VozidloNazov.PropertyName)
        BindXpoLookup(BLookUpEditXnoMena, Data.tMena.Fields.KodMeny.PropertyName, New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tMena)), "Mena!", Data.tMena.Fields.KodMeny.PropertyName)
        BindXpoLookup(BLookUpEditXnoDPHSadzba, Data.tDphSadzba.Fields.Percento.PropertyName, New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tDphSadzba)), "DPHSadzba!", Data.tDphSadzba.Fields.Percento.PropertyName)

        BindXpoTextEdit(BCalcEditCenaBezDPH, Data.tNakladSC.Fields.CenaBezDPH.PropertyName)
        BindXpoTextEdit(BCalcEditCenaDPH, Data.tNakladSC.Fields.CenaDPH.PropertyName)
        BindXpoTextEdit(BCalcEditCenaZaLiter, Data.tNakladSC.Fields.CenaLiter.PropertyName)
        BindXpoTextEdit(BCalcEditMnozstvo, Data.tNakladSC.Fields.CerpaniePHL.PropertyName)
        BindXpoTextEdit(BTextEditPoznamka, Data.tNakladSC.Fields.Poznamka.PropertyName)
        BindXpoTextEdit(BButtonEditGooglePlacesMiesto, Data.tNakladSC.Fields.MiestoCerpania.PropertyName)
        Dim zaz = TryCast(Me.EditObject, Data.tNakladSC)
        ' Looks for the rate with Percento 23 in the edited object's unit of work and assigns it
        ' only if one exists; with no match the rate stays unchanged.
        Dim lDph = New DevExpress.Xpo.XPQuery(Of Data.tDphSadzba)(Me.EditObject.Uow).Where(Function(s) s.Percento = 23).FirstOrDefault
        If zaz IsNot Nothing AndAlso lDph IsNot Nothing Then
            zaz.DphSadzba = lDph
        End If
        ' The EUR currency is preset the same way, only when a record with that code is found.
        Dim lMena = New DevExpress.Xpo.XPQuery(Of Data.tMena)(Me.EditObject.Uow).Where(Function(s) s.KodMeny = "EUR").FirstOrDefault
        If zaz IsNot Nothing AndAlso lMena IsNot Nothing Then
            zaz.Mena = lMena
        End If
        zaz.DatumCerpania = Date.Now
        InitPanels()
    End Sub
    Private Sub UcStyriEditTlacitka1_Load(sender As Object, e As EventArgs) Handles UcStyriEditTlacitka1.Load
    End Sub

    ''' <summary>
    ''' Gross is net times one plus the rate, so 100 at 23 percent gives 123.
    ''' </summary>
    Private Sub BCalcEditCenaBezDPH_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaBezDPH.Validated
        Dim zaz = DirectCast(Me.EditObject, Data.tNakladSC)
        If zaz IsNot Nothing AndAlso zaz.DphSadzba IsNot Nothing Then
            BCalcEditCenaDPH.EditValue = zaz.CenaBezDPH * (1 + (zaz.DphSadzba.Percento / 100))
        End If
    End Sub

    ''' <summary>
    ''' Net is gross divided by one plus the rate, so 123 at 23 percent gives 100. The price per
    ''' quantity is skipped when the quantity is zero, which avoids dividing by zero.
    ''' </summary>
    Private Sub BCalcEditCenaDPH_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaDPH.Validated
        Dim zaz = DirectCast(Me.EditObject, Data.tNakladSC)
        If zaz IsNot Nothing AndAlso zaz.DphSadzba IsNot Nothing Then
            BCalcEditCenaBezDPH.EditValue = zaz.CenaDPH / (1 + (zaz.DphSadzba.Percento / 100))
        End If
        If zaz IsNot Nothing AndAlso zaz.CerpaniePHL <> 0 Then
            BCalcEditCenaZaLiter.EditValue = zaz.CenaDPH / zaz.CerpaniePHL
        End If
    End Sub

    ''' <summary>
    ''' A new quantity recomputes the price per quantity from the gross price, so 123 for 41 gives
    ''' 3.
    ''' </summary>
    Private Sub BCalcEditMnozstvo_Validated(sender As Object, e As EventArgs) Handles BCalcEditMnozstvo.Validated
        Dim zaz = DirectCast(Me.EditObject, Data.tNakladSC)
        If zaz IsNot Nothing AndAlso zaz.CerpaniePHL <> 0 Then
            BCalcEditCenaZaLiter.EditValue = zaz.CenaDPH / zaz.CerpaniePHL
        End If
    End Sub
End Class
