' Edit form for a tSmennost record: it binds a shift-type enum combo and two date editors, and in
' insert mode links the record to the parent tZariadenie with a new Guid.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class EditSmennost : Inherits Fw.Win._frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAppData As AplikaciaWinSelneRix)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
    End Sub

    Private Sub EditSmennost_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binding runs only at run time, not in the designer.
        If Not DesignMode Then
            InitValues()
        End If
    End Sub

    Private Sub EditSmennost_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' This runs on every activation, so in insert mode each activation assigns a fresh Oid.
        NastavEditObjekt()
    End Sub

    Private Sub EditSmennost_AfterSave() Handles Me.AfterSave
        NastavEditObjekt()
    End Sub

    Private Sub InitValues()
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditSmennost, GetType(EcoSun.Data.eSmennost), "Smennost", False)
        Me.BindXpoDateEdit(Me.BDateEditDatumOd, "DatumOd")
        Me.BindXpoDateEdit(Me.BDateEditDatumDo, "DatumDo")
        ' New records default to Jednosmenná, while existing ones keep their bound value.
        If EditMod = EditMod.Insert Then
            BImageComboBoxEditSmennost.EditValue = EcoSun.Data.eSmennost.Jednosmenná
        End If
    End Sub

    Private Sub NastavEditObjekt()
        If EditMod = EditMod.Insert Then
            ' ParentObject must be a tZariadenie here, or the cast throws.
            CType(Me.EditObject, EcoSun.Data.tSmennost).Zariadenie = CType(Me.ParentObject, EcoSun.Data.tZariadenie)
            CType(Me.EditObject, EcoSun.Data.tSmennost).Oid = Guid.NewGuid
        End If
    End Sub

End Class
End Namespace
