' Edits a tStavPripadu record: the parameterized constructor binds name, description, type and
' percent controls to the edited object, and on load focus goes to the name box while a new record
' takes its type from the parent collection.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class EditStavPripadu
    Inherits Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.new(EDP)
        InitializeComponent()

        ' Runs after InitializeComponent because the bound controls exist only then.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Stav")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindImageComboBoxEditEnum(BLookUpEditTyp, GetType(EcoSun.Data.eTypPripaduStav), "Typ", False)
        BindXpoTextEdit(BCalcEditPercenta, "HotovePercent")

    End Sub

    Private Sub frmEditKategoriaAktivity_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadInitControls()
        If Me.EditMod = Fw.Win.EditMod.[New] Then
            CType(Me.EditObject, EcoSun.Data.tStavPripadu).Typ = Fw.Data.GlobalData.DajTypZCriteria(Me.ParentCollection)
        End If
    End Sub

    Private Sub LoadInitControls()
        Me.BTextEditNazov.Select()
    End Sub

End Class
End Namespace
