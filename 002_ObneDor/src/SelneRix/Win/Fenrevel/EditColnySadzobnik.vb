Namespace SelneRix.Win.Fenrevel
Public Class EditColnySadzobnik
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' This constructor binds nothing; only the EDP constructor runs InitProperties.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Field names are strings matched against the bound record's properties at runtime, so
        ' renaming a property is not caught by the compiler.
        BindXpoTextEdit(BTextEditCislo, "Kod")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoCheckEdit(BCheckEditKomodita, "Komodita")
        BindXpoCheckEdit(CheckEditNeplatny, "Neplatny")
        InitPanels()
    End Sub

#Region "Standardna obsluha karty"

    'jedine tu sa resetuje layout pre edit karty
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As System.Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region

    Private Sub EditKarta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


End Class
End Namespace
