Namespace EcoSun.Win.Pam
Partial Public Class EditRZDPrijmy2023
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' This constructor never calls InitProperties. A form built this way has only the designer
    ''' layout.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' The parameters go to the base edit form before InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' InitProperties runs only when Fw.Base.Systemove.IsDesignMode is false.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Shown is raised once, the first time the form is displayed, after the constructor has run.
    ''' The lock is therefore applied once per dialog and is not re-evaluated if MojaOrganizacia
    ''' changes while the form is open.
    ''' </summary>
    Private Sub EditRZDPrijmy_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set in Shown because Control.Focus does nothing until the form is visible.
        ' Called from the constructor it would leave the caret elsewhere.
        BTextEditZamestnavatel.Focus()

        ' EditObject must be a Data.tPamRocneZDPrijmy. Any other type makes CType throw
        ' InvalidCastException, and Nothing fails on MojaOrganizacia. Both branches set Enabled
        ' explicitly, so the lock never depends on the designer default. Only BCalcEditDanovyBonus
        ' and BCalcEditPocetDeti are toggled. The monthly BCalcEditDanovyBonus01 to 12 editors
        ' keep whatever state they already have.
        If CType(EditObject, Data.tPamRocneZDPrijmy).MojaOrganizacia Then
            BCalcEditDanovyBonus.Enabled = False
            BCalcEditPocetDeti.Enabled = False
        Else
            BCalcEditDanovyBonus.Enabled = True
            BCalcEditPocetDeti.Enabled = True
        End If
    End Sub

End Class
End Namespace
