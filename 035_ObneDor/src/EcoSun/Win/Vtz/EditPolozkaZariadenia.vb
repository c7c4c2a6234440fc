' Editing form for a device-item record that exposes the inherited edit object under its specific
' type and initializes itself from the supplied edit parameters.
Namespace EcoSun.Win.Vtz
Partial Public Class EditPolozkaZariadenia
    Inherits ObneDor.Fw.Win._frmEditDetail


    Public ReadOnly Property EditObjectPolozkaZariadenia As EcoSun.Data.tVtzPolozkaZariadenia
        Get
            Return EditObject
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties is skipped when the form is opened in the designer.
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()
        oPomocnyObjekt = EditObject
    End Sub



End Class
End Namespace
