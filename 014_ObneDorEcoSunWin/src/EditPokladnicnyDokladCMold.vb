' Provides an edit form for a cash document whose header fields and first item are edited together
' on one screen. The form may be opened on either a header or an item, and the read-only
' properties resolve both objects and their binding sources from whichever was passed. The
' constructor ensures the header has at least one item before InitProperties binds the controls.
' Header controls bind to the header source and item controls to the header's item collection, and
' the exchange-rate control is wired to the currency, foreign-currency flag and date controls.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditPokladnicnyDokladCMold
#Region " Declarations "
    ''' <summary>
    ''' Handed to ButtonEditKurz.Init so the rate control can call back into this form after it
    ''' changes the rate.
    ''' </summary>
    Public FuncAktualizujSumarCM As Func(Of Boolean) = AddressOf AktualizujSumarCM
    Public EditCollectionDoklad As XPCollectionSun

    ''' <summary>
    ''' Returns EditObject itself when it is a header, otherwise the header that owns the item; any
    ''' other type makes the cast throw.
    ''' </summary>
    Public ReadOnly Property EditObjectDoklad As tPokladnicnyDoklad
        Get
            If TypeOf (EditObject) Is tPokladnicnyDoklad Then
                Return EditObject
            Else
                Return CType(EditObject, tPokladnicnyDokladPol).PokladnaDoklad
            End If
        End Get
    End Property
    ''' <summary>
    ''' When the form was opened on a header, this is its first item, or Nothing if the header has
    ''' no items.
    ''' </summary>
    Public ReadOnly Property EditObjectPol As tPokladnicnyDokladPol
        Get
            If TypeOf (EditObject) Is tPokladnicnyDoklad Then
                If CType(EditObject, tPokladnicnyDoklad).Polozky.Count = 0 Then
                    Return Nothing
                Else
                    Return CType(EditObject, tPokladnicnyDoklad).Polozky(0)
                End If
            Else
                Return EditObject
            End If
        End Get
    End Property
    ''' <summary>
    ''' Header controls bind to the edit collection when editing a header, but to the owning header
    ''' object when editing an item.
    ''' </summary>
    Public ReadOnly Property BindingColDoklad As Object
        Get
            If TypeOf EditObject Is tPokladnicnyDoklad Then
                Return EditCollection
            Else
                Return CType(EditObject, tPokladnicnyDokladPol).PokladnaDoklad
            End If
        End Get
    End Property
    Public ReadOnly Property BindingColPol
        Get
            Return EditObjectDoklad.Polozky
        End Get
    End Property
#End Region

#Region " Konstruktory "
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' This must run before InitProperties: with no items EditObjectPol would be Nothing and
        ' every item binding below would have no object. The item is created in EditUnitOfWork, so
        ' it is saved or discarded together with the document.
        If EditObjectDoklad.Polozky.Count = 0 Then
            Dim dokladPol As tPokladnicnyDokladPol = New tPokladnicnyDokladPol(EditUnitOfWork)
            EditObjectDoklad.Polozky.Add(dokladPol)
        End If

        InitProperties()
    End Sub
#End Region

#Region " Metody "
    Private Sub InitProperties()
        BindXpoLookupView(BLookUpEditXpcPokladna, "Cislo",
                          GetView(Of tPokladna), BindProperty("Pokladna"),
                          {"Cislo", "Nazov", "Mena.KodMeny"}, BindingColDoklad)

        BindXpoTextEdit(BDateEditDatum, "Datum", BindingColDoklad, EditObjectDoklad)

        BindXpoLookupView(BLookUpEditXpcDruh, "Druh",
                              GetView(Of tDruhUctDokladu), BindProperty("DruhDokladu"),
                              {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, BindingColDoklad)
        BindXpoTextEdit(BSpinEditCislo, "CisloDokladu", BindingColDoklad, EditObjectDoklad)
        BindXpoCheckEdit(BCheckEditCM, "CudziaMena", BindingColDoklad)

        BindXpoLookupView(BLookUpEditMena, "KodMeny",
                          GetView(Of tMena), "Mena!",
                          {"KodMeny", "Nazov"}, BindingColDoklad)

        BindXpoTextEdit(ButtonEditKurz, "Kurz", BindingColDoklad, EditObjectDoklad)


        ' This call receives the currency, flag and date controls, so it comes after they are
        ' bound.
        ButtonEditKurz.Init(BLookUpEditMena, Nothing, BCheckEditCM, BDateEditDatum, FuncAktualizujSumarCM, Nothing, Nothing)

        ' Amount fields bind to EditObjectPol, so only the first item is edited directly here.
        BindXpoTextEdit(BCalcEditPrijem, "Prijem", BindingColPol, EditObjectPol)
        BindXpoTextEdit(BCalcEditPrijemZaklad, "PrijemCM", BindingColPol, EditObjectPol)
        BindXpoTextEdit(BCalcEditVydaj, "Vydaj", BindingColPol, EditObjectPol)
        BindXpoTextEdit(BCalcEditVydajZaklad, "VydajCM", BindingColPol, EditObjectPol)
        BindXpoTextEdit(BSpinEditPolozka, "Polozka", BindingColPol, EditObjectPol)
        BindXpoLookupView(BLookUpEditXpcProtiUcet, "Ucet",
                              GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet), BindProperty("Ucet"),
                              {"Ucet", "Nazov"}, BindingColPol)
        BindXpoLookupView(BLookUpEditXpcHS, "Cislo",
                              GetView(Of tHS), BindProperty("HS"),
                              {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName}, BindingColPol)
        BindSearchLookUpEditLinq(BLookUpEditXpcZakazka, GetDisplayMemberPripad(AplikaciaData), GetQuery(Of tPripad), BindProperty("Zakazka"), GetStlpcePripad(AplikaciaData), BindingColPol, , 750)
        BindXpoTextEdit(BTextEditPoznamka, "Poznamka", BindingColPol, EditObjectPol)


        ' The item buttons receive the same collection and first item that the item bindings above
        ' use.
        UcPolozkyTlacitka1.Init(Me, EditObjectDoklad.Polozky, EditObjectPol)

        InitPanels()
    End Sub

    Private Sub BLookUpEditXpcPokladna_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcPokladna.EditValueChanged

    End Sub

    ''' <summary>
    ''' NastavKurz is called only when a date is set, and a cleared date leaves the rate alone.
    ''' </summary>
    Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatum.EditValueChanged
        If BDateEditDatum.EditValue IsNot Nothing Then
            NastavKurz()
        Else

        End If
    End Sub
    Private Sub NastavKurz()

    End Sub
    Private Sub BLookUpEditDph_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDphSadzba.EditValueChanged
        NastavKurz()
    End Sub

    Private Sub BLookUpEditPV_EditValueChanged(sender As Object, e As EventArgs)
        NastavKurz()
    End Sub

    Private Sub BLookUpEditXpcKurz_EditValueChanged(sender As Object, e As EventArgs)
        NastavKurz()
    End Sub
    Private Sub BLookUpEditDphDruh_EditValueChanged(sender As Object, e As EventArgs)
        NastavKurz()
    End Sub

    ''' <summary>
    ''' Always reports success to the rate control.
    ''' </summary>
    Private Function AktualizujSumarCM() As Boolean
        Return True
    End Function
#End Region
End Class
