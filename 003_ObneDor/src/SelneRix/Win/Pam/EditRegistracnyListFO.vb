Namespace EcoSun.Win.Pam
Partial Public Class EditRegistracnyListFO
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' These controls are declared WithEvents so event handlers in the class can attach to them
    ''' through Handles clauses.
    ''' </summary>

    ''' <summary>
    ''' Returns the same object as EditObject, typed as the registration record so callers can reach
    ''' its members without a cast.
    ''' </summary>
    Public Shadows ReadOnly Property EditObjectRLFO() As Data.tPamRegistracnyListFO
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' This constructor takes no edit parameters and never calls InitProperties, so nothing beyond
    ''' InitializeComponent runs on this path.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetky inicializácie do oblasti InitializeComponent().

    End Sub
    ''' <summary>
    ''' InitProperties runs only after InitializeComponent has created the controls. It is skipped
    ''' in design mode, so the designer can open the form without that runtime setup.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        ' VB requires the base constructor call to be the first statement, so EDP reaches the base
        ' form before any control exists.
        MyBase.New(EDP)

        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetky inicializácie do oblasti InitializeComponent().
        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()

    End Sub

End Class
End Namespace
