Namespace EcoSun.Win.Pam
Partial Public Class EditRegistracnyListFO
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' These controls are declared WithEvents so event handlers in the class can attach to them
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDovodPrerusenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditVznikZmeny As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMesiac As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem49 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPracPomer As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem51 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem50 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZamestnanec As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem53 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem52 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumOdoslania As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZamestnanecTypRLFO As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupTypPP As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BCheckEditObecnyPolicajt As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPodlaParagraf7 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZam50Percent As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDruhVykonavanejPrace As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRozsahPracCasu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMiestoVykonuPrace As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditOznUkoncUplatnenieOOP As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOznUplatnenieOOP As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem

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
