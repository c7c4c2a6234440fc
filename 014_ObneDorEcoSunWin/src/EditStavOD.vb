Public Class EditStavOD
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Skips InitProperties, so the window keeps its resource title.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(EDP As Fw.win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub


    Private Sub InitProperties()

        ' Title is the singular table name for the edited object's type; EditObject must not be
        ' Nothing here, or GetType throws.
        Me.Text = AplikaciaData.NazovTabulky(EditUnitOfWork, MyBase.EditObject.GetType(), Fw.Data.eTypSlova.Singular)

    End Sub

    Private Sub frmEditCiselnik_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BTextEditMeno, "Meno")
        BindXpoTextEdit(BTextEditIDNaBase, "IdNaBase")
    End Sub

End Class
