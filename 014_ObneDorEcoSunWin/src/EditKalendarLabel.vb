''' <summary>
''' Edit form for a calendar label; only the parameter-based constructor binds its description, Id
''' and color editors to the edited object.
''' </summary>
Public Class EditKalendarLabel
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        If EditMod = Fw.Win.EditMod.Novy Then
            ' New labels take the highest stored Id plus one, so with Ids up to 7 the new label
            ' gets 8.
            Dim miMax As Integer = EditUnitOfWork.Evaluate(Of EcoSun.Data.tKalendarLabel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Max([Id])"), Nothing)
            CType(EditObject, EcoSun.Data.tKalendarLabel).Id = miMax + 1
        End If
        BindXpoTextEdit(BTextEditPopis, EcoSun.Data.tKalendarLabel.Fields.Popis.PropertyName())
        BindXpoTextEdit(BTextEditId, EcoSun.Data.tKalendarLabel.Fields.Id.PropertyName())
        BindXpoColorEdit(BColorPickEditFarba, EcoSun.Data.tKalendarLabel.Fields.Farba.PropertyName())
    End Sub

End Class
