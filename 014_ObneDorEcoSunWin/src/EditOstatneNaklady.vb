' Edit form for a single other-cost record. The constructor that takes edit parameters binds each
' control to a field of the edited record, with lookup lists for vehicle, currency and VAT rate.
' It then sets defaults of a 23 percent VAT rate and EUR when those rows exist, and sets the date
' to now. Two validation handlers keep the net and gross prices consistent through the selected
' VAT rate.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditOstatneNaklady

    Sub New()
        InitializeComponent()
    End Sub

    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent because the bindings need the controls that call creates.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoDateEdit(Me.BDateEditDatum, tNakladOstatnySC.Fields.Datum.PropertyName)

        ' The lookup lists are loaded through EditUnitOfWork, and the vehicle lookup shows the
        ' plate field as well as the name.
        Me.BindXpoLookup(Me.BLookUpEditXnoMotVozidlo, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tMotoroveVozidlo)), "SCVozidlo!", tMotoroveVozidlo.Fields.VozidloSpz.PropertyName, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName)
        Me.BindXpoLookup(Me.BLookUpEditXnoMena, tMena.Fields.KodMeny.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tMena)), "Mena!", tMena.Fields.KodMeny.PropertyName)
        Me.BindXpoLookup(Me.BLookUpEditXnoDPHSadzba, tDphSadzba.Fields.Percento.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tDphSadzba)), "DphSadzba!", tDphSadzba.Fields.Percento.PropertyName)

        Me.BindXpoTextEdit(Me.BCalcEditCenaBezDPH, tNakladOstatnySC.Fields.CenaBezDPH.PropertyName)
        Me.BindXpoTextEdit(Me.BCalcEditCenaDPH, tNakladOstatnySC.Fields.CenaDPH.PropertyName)
        Me.BindXpoTextEdit(Me.BCalcEditMnozstvo, tNakladOstatnySC.Fields.Mnozstvo.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPoznamka, tNakladOstatnySC.Fields.Poznamka.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditNazov, tNakladOstatnySC.Fields.Nazov.PropertyName)
        Me.BindXpoTextEdit(Me.BButtonEditGooglePlacesMiesto, tNakladOstatnySC.Fields.MiestoNakupu.PropertyName)

        Dim naklad As tNakladOstatnySC = TryCast(EditObject, tNakladOstatnySC)
        Dim querySadzba As New XPQuery(Of tDphSadzba)(EditObject.Uow)
        Dim sadzba As tDphSadzba
        Dim mena As tMena
        ' Each default applies only when a matching row is found; otherwise the record keeps its
        ' current rate or currency.
        sadzba = (From s In querySadzba Where s.Percento = 23D Select s).FirstOrDefault()
        If naklad IsNot Nothing AndAlso sadzba IsNot Nothing Then naklad.DphSadzba = sadzba
        Dim queryMena As New XPQuery(Of tMena)(EditObject.Uow)
        mena = (From s In queryMena Where s.KodMeny = "EUR" Select s).FirstOrDefault()
        If naklad IsNot Nothing AndAlso mena IsNot Nothing Then naklad.Mena = mena

        ' Replaces any existing date with the current time each time the form is built.
        naklad.Datum = Date.Now
        InitPanels()

        Me.Text = "Ostatné náklady"
    End Sub

    Private Sub UcStyriEditTlacitka1_Load(sender As Object, e As EventArgs) Handles UcStyriEditTlacitka1.Load

    End Sub

    Private Sub BCalcEditCenaBezDPH_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaBezDPH.Validated
        If EditObject IsNot Nothing AndAlso TryCast(EditObject, tNakladOstatnySC).DphSadzba IsNot Nothing Then
            ' Gross is net times one plus the rate as a fraction, so a net of 100 at 23 percent
            ' gives 123. Nothing is recalculated while no VAT rate is set.
            BCalcEditCenaDPH.EditValue = TryCast(EditObject, ObneDor.EcoSun.Data.tNakladOstatnySC).CenaBezDPH * (1 + (TryCast(EditObject, ObneDor.EcoSun.Data.tNakladOstatnySC).DphSadzba.Percento / 100))
        End If
    End Sub

    Private Sub BCalcEditCenaDPH_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaDPH.Validated
        If EditObject IsNot Nothing AndAlso TryCast(EditObject, tNakladOstatnySC).DphSadzba IsNot Nothing Then
            ' Reverses the net-to-gross step: a gross of 123 at 23 percent gives 123 / 1.23 = 100.
            BCalcEditCenaBezDPH.EditValue = TryCast(EditObject, ObneDor.EcoSun.Data.tNakladOstatnySC).CenaDPH / (1 + (TryCast(EditObject, ObneDor.EcoSun.Data.tNakladOstatnySC).DphSadzba.Percento / 100))
        End If
    End Sub

End Class
