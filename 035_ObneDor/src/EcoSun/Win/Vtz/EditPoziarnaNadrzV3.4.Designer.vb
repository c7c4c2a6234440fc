Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnaNadrzV3
    Inherits EditZariadenieBase

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    Public ReadOnly Property EditObjectZariadenie As Data.tVtzPoziarnaNadrz
        Get
            Return EditObject
        End Get
    End Property


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        'Nastavuje tlacidla, vzhlad, 
        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
        oPomocnyObjekt = EditObject
    End Sub

End Class
End Namespace
