Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Vtz
Partial Public Class EditPorucha
    Inherits Fw.Win._frmEditDetail


    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    Private WithEvents panelFakturacia As New subFormFakturacia
    Private WithEvents panelPrepojenieCRM As New subFormPrepojenieCRM


#Region " Windows Form Designer generated code "

    Public ReadOnly Property EditObjectPorucha As tPorucha
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        'Toto volanie je potrební pre Windows Form dizajnér.
        InitializeComponent()

        'Doplňte prípadný kód inicializácie po volaní InitializeComponent().

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'Toto volanie je potrební pre Windows Form dizajnér.
        InitializeComponent()

        'Doplňte prípadný kód inicializácie po volaní InitializeComponent().
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()

        Me.BarBackgroundColor = Konstanty.BackColorPorucha

    End Sub

#End Region

End Class

End Namespace
