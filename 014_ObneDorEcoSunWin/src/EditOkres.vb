' Edit form for a tOkres object that binds three text editors to its Okres, OkresKod and
' OkresPoznamka fields. Both constructors build the designer controls and then bind them.
Imports ObneDor.Fw.Win

Public Class EditOkres

#Region "SpecifickeEditDetail"

    ''' <summary>
    ''' Returns the inherited EditObject as tOkres, converted implicitly.
    ''' </summary>
    Private ReadOnly Property EditObjectOkres As ObneDor.Fw.Data.tOkres
        Get
            Return EditObject
        End Get
    End Property

#End Region

#Region "Konstruktor a InitProperties"

    Public Sub New()
        ' Toto je rezervované pre Windows Form Designer.
        InitializeComponent()
        ' Must run after InitializeComponent, because the binding uses the editors that the
        ' designer creates.
        InitProperties()
    End Sub

    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' Toto je rezervované pre Windows Form Designer.
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Okres")
        BindXpoTextEdit(BTextEditKod, "OkresKod")
        BindXpoTextEdit(BTextEditPoznamka, "OkresPoznamka")
        InitPanels()
    End Sub

#End Region

End Class
