''' <summary>
''' Edit form for a Data.tEswGeneratorUP record that binds its fields, quarter enum, document-type
''' lookup and two child grids, Faktury and Programy. A toolbar button runs GenerovanieUP on that
''' record in a separate unit of work and forwards its Priebeh events to the application progress
''' display.
''' </summary>
Public Class EditEswGeneratorUP
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only this constructor calls InitProperties, so a form built with the parameterless one has
    ''' no bindings.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Public ReadOnly Property EditObjectGenUP As Data.tEswGeneratorUP
        Get
            ' DirectCast throws if EditObject holds another type.
            Return DirectCast(EditObject, Data.tEswGeneratorUP)
        End Get
    End Property

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BCalcEditSumaUP, "SumaBezDph")
        BindXpoDateEdit(BDateEditSplatnost, "Splatnost")
        BindXpoDateEdit(BDateEditVystavenieFA, "DatumVystavenia")
        BindImageComboBoxEditEnum(BImageComboBoxEditKvartal, GetType(Data.eEswKvartal), "Kvartal", False)
        BindXpoLookupView(BLookUpEditTypDokladu, "Kod", GetView(Of Data.tDokladTyp)(Nothing, Nothing), "TypDokladu!", New String() {"Kod", "Nazov"}, 0)
        UPanelGridFA.InitAsChildEdit(EditObject, "Faktury", Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridEswModuly1.InitAsChildEdit(EditObject, "Programy", GetType(EditEswModul), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub BarButtonItemGenerujFA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerujFA.ItemClick
        Dim oPrepoctyOasis As New Data.PrepoctyOasis(AplikaciaData)
        ' The handler is attached before generation starts so every Priebeh event raised during
        ' the run updates the progress display.
        AddHandler oPrepoctyOasis.Priebeh, AddressOf Fw.Win.AplikaciaWin.AktualizujProgress

        Dim uow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        ' Loads the record with the same key into uow, so the generation works on that unit of
        ' work's object rather than the form's instance.
        Dim oGenUP As Data.tEswGeneratorUP = uow.GetObjectByOid(Of Data.tEswGeneratorUP)(EditObjectGenUP)

        oPrepoctyOasis.GenerovanieUP(uow, oGenUP)

        RemoveHandler oPrepoctyOasis.Priebeh, AddressOf Fw.Win.AplikaciaWin.AktualizujProgress
    End Sub
End Class
