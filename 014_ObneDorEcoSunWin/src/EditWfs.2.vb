Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class EditWfs
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' CType throws InvalidCastException when EditObject holds an object that is not a tWfs, so
    ''' this form only supports tWfs records.
    ''' </summary>
    Public ReadOnly Property Wfs As tWfs
        Get
            Return CType(EditObject, tWfs)
        End Get
    End Property

    ''' <summary>
    ''' This constructor only builds the controls. It never calls InitProperties and passes no edit
    ''' parameters to the base form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        ' The base form gets the edit parameters before any controls are created.
        MyBase.New(EDP)
        InitializeComponent()
        ' This runs after InitializeComponent, so any controls it touches already exist. Calling
        ' it earlier would find the control fields still set to Nothing.
        InitProperties()
    End Sub
End Class
