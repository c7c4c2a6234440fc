Namespace EcoSun.Win.Vtz
Public Class EditTypHydrant
    ''' <summary>
    ''' This constructor binds no fields; only the EditDetailParametre overload calls
    ''' initProperties.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.initProperties()
    End Sub
    Private Sub initProperties()
        ' Popis is reached through the base tDruhZariadenia field class, hence the cast.
        Me.BindXpoTextEdit(Me.BTextEditPopis, CType(Data.tDruhZariadeniaHydrant.Fields, Data.tDruhZariadenia.FieldsClass).Popis.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditSkusobnyTlak, Data.tDruhZariadeniaHydrant.Fields.SkusobnyTlak.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditRozmerHadice, Data.tDruhZariadeniaHydrant.Fields.RozmerHadice.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPrietok, Data.tDruhZariadeniaHydrant.Fields.Prietok.PropertyName)
    End Sub
End Class
End Namespace
