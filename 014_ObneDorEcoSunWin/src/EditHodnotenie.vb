''' <summary>
''' Binds editor controls to a tHodnotenie record through the base edit view. The parameterized
''' constructor calls InitControlls after InitializeComponent. For a new record, InitControlls first
''' sets the date to now and the writer to the current user, then binds the date, lookups, text and
''' memo editors to the record's properties.
''' </summary>
Public Class EditHodnotenie

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal edp As Fw.Win.EditDetailParametre)
        MyBase.New(edp)
        InitializeComponent()
        ' Has to follow InitializeComponent, because the bindings use the controls it creates.
        InitControlls()
    End Sub

    Public ReadOnly Property EditObjectHodnotenie() As Data.tHodnotenie
        Get
            ' The cast throws InvalidCastException if EditObject is not a tHodnotenie.
            Return DirectCast(EditObject, Data.tHodnotenie)
        End Get
    End Property
    Public Sub InitControlls()

        ' Defaults are set only for new records, so existing records keep their stored date and
        ' writer.
        If EditMod = Fw.Win.EditMod.Novy Then
            EditObjectHodnotenie.Datum = Now
            EditObjectHodnotenie.Zapisal = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
        End If

        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoLookupView(BLookUpEditXnoHodnotenySubjekt, "Nazov", GetView(Of Data.tHodnotenySubjekt)(Nothing, Nothing), "HodnotenySubjekt!", {"Nazov"}, Nothing)
        BindXpoLookupView(BLookUpEditXnoZapisal, "LoginMeno", GetView(Of Fw.Data.tUzivatel)(Nothing, Nothing), "Zapisal!", {"LoginMeno"}, Nothing)
        BLookUpEditXnoZapisal.VypniEditTlacitka = True


        BindSearchLookUpEditLinq(BSearchLookUpEditLinqOrganizacia, "Nazov", GetQuery(Of Data.tOrganizacia)(), "Organizacia!", SpolFunES.GetStlpceOrganizacia(AplikaciaData), 750)
        BindXpoLookupView(BLookUpEditXnoZdroj, "Nazov", GetView(Of Data.tZdrojHodnotenia)(Nothing, Nothing), "Zdroj!", {"Nazov"}, Nothing)

        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BMemoEditPlus, "Plus")
        BindXpoTextEdit(BMemoEditMinus, "Minus")

    End Sub

End Class
