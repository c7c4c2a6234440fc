''' <summary>
''' Edit form for an inspection-type record tied to a UTZ kind. It binds a combo box to the DruhUtz
''' enum and a text box to the name. On load it copies the kind from a parent record into a new
''' record, then locks the combo box once it holds a value.
''' </summary>
Public Class EditDruhPrehliadkyUTZ

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Bindings run after InitializeComponent because they refer to the designer-created controls.
    ''' </summary>
    Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call initProperties()
    End Sub

    Private Sub initProperties()
        Call BindImageComboBoxEditEnum(BImageComboBoxEditDruhUTZ, GetType(EcoSun.Data.EnumDruhUTZ), NameOf(Data.tUtzDruhPrehliadky.DruhUtz), False)
        Call BindXpoTextEdit(BTextEditDruhPrehliadky, NameOf(Data.tUtzDruhPrehliadky.Nazov))
    End Sub

    ''' <summary>
    ''' Any parent that is not a tSkupinaUtz is cast to tZariadenie. Its DruhUtz is written to both
    ''' the edited object and the combo box so the two agree.
    ''' </summary>
    Private Sub SetFieldsFromParent()
        If ParentObject IsNot Nothing Then
            If ParentObject.GetType IsNot GetType(EcoSun.Data.tSkupinaUtz) Then
                If Fw.Data.DataSpolFun.MaHodnotu(CType(ParentObject, EcoSun.Data.tZariadenie).DruhUtz) Then
                    CType(EditObject, EcoSun.Data.tUtzDruhPrehliadky).DruhUtz = CType(ParentObject, EcoSun.Data.tZariadenie).DruhUtz
                    BImageComboBoxEditDruhUTZ.EditValue = CType(EditObject, EcoSun.Data.tUtzDruhPrehliadky).DruhUtz
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs in every edit mode, so an existing record with a kind under such a parent is
    ''' locked as well.
    ''' </summary>
    Private Sub DisableFieldFromParent()
        If ParentObject IsNot Nothing Then
            If ParentObject.GetType IsNot GetType(EcoSun.Data.tSkupinaUtz) Then
                If Fw.Data.DataSpolFun.MaHodnotu(BImageComboBoxEditDruhUTZ.EditValue) Then
                    BImageComboBoxEditDruhUTZ.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub EditDruhPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Copying happens before the disable check so that check sees the copied kind.
        If EditMod = Fw.Win.EditMod.New_ Then
            Call SetFieldsFromParent()
        End If

        Call DisableFieldFromParent()
    End Sub
End Class
