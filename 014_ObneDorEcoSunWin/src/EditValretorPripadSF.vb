Public Class EditValretorPripadSF
    Private ReadOnly Property EditObjectOkres As Data.tPripad
        Get
            ' CType throws if the edited object is not a tPripad; a Nothing object returns
            ' Nothing.
            Return CType(EditObject, Data.tPripad)
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub
    Public Sub New(ByVal lEDP As Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub
    ''' <summary>
    ''' Must run after InitializeComponent, because the bound editors are created there and are
    ''' Nothing before it.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditPripad, "PopisOrganizacia")
        BindImageComboBoxEditEnum(BImageComboBoxEditSfProductUnit, GetType(ValreRex.eProductUnit), "SfProductUnit", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditSfProductCategory, GetType(ValreRex.eProductCategory), "SfProductCategory", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditSfSource, GetType(ValreRex.eSource), "SfSource", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditSfStage, GetType(ValreRex.eStageName), "SfStage", False)


        InitPanels()
    End Sub

End Class
