' Builds a form whose parameterized constructor hands the edit parameters to the base class,
' creates the designer components and then sets up the panels, and whose layout upgrade events are
' passed on to a shared reset routine.
Namespace EcoSun.Win.Fenrevel
Public Class _CistyEditForm


#Region "Konstruktor, destruktor"
    ''' <summary>
    ''' This constructor does not call InitProperties, so panels are not initialized on this path.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Sub New(ByVal pEDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(pEDP)

        InitializeComponent()

        ' Runs after InitializeComponent so that the designer-created controls exist before the
        ' panels are set up.
        InitProperties()
    End Sub

#End Region


    Private Sub InitProperties()
        InitPanels()
    End Sub
    Private Sub _CistyEditForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stops early when running inside the designer.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As System.Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' Passes the same sender and event arguments through unchanged.
        LayoutUpgradeReset(sender, e)
    End Sub

  
End Class
End Namespace
