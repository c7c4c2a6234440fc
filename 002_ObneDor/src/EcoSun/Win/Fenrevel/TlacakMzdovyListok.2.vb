' Partial form class for a TlacakEcoSun-based view whose current record is the focused
' tUkolovyListok row in the parameter panel's grid. The parameterized constructor creates a unit
' of work from the application data, and InitControls runs each time the group is shown.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Newtonsoft.Json

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakMzdovyListok
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

#Region "Deklaracie premennych, Const, Enum"
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return oAplikaciaWin.AplikaciaDataEcoSun
        End Get
    End Property

    Private ReadOnly Property EditObjekt() As tUkolovyListok
        Get
            ' The cast is unchecked, so a focused row of another type throws.
            Return CType(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle),
                         tUkolovyListok)
        End Get
    End Property
#End Region

#Region "Konstruktory"
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Uow is built after the base constructor has run; the parameterless constructor never sets
    ''' Uow.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun,
                   lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

    End Sub
#End Region

#Region "Inicializacia"
    Public Overrides Sub PoShowGroup()
        ' The base handling runs first, so InitControls runs after it.
        MyBase.PoShowGroup()
        InitControls()
    End Sub

#End Region

End Class
End Namespace
