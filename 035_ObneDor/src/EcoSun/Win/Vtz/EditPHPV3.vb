' Edit form for a tVtzZariadeniePHP record on the shared device edit base, which exposes the
' edited object with that type and stores it in the helper object once parameters are given.
Namespace EcoSun.Win.Vtz
Partial Public Class EditPHPV3
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    ''' <summary>
    ''' Throws InvalidCastException if EditObject holds another type, and returns Nothing when
    ''' EditObject is Nothing.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie As Data.tVtzZariadeniePHP
        Get
            Return CType(Me.EditObject, Data.tVtzZariadeniePHP)
        End Get

    End Property

#Region "Konstruktor"
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Property setup is skipped in the designer.
        If Not Fw.Base.Systemove.IsDesignMode Then
            Me.InitProperties()
        End If
        ' This cast matches EditObjectZariadenie and relies on the base constructor having set
        ' EditObject.
        Me.oPomocnyObjekt = CType(Me.EditObject, ObneDor.EcoSun.Data.tVtzZariadeniePHP)
    End Sub

#End Region

End Class
End Namespace
