' Edit form for a quantity-discount item. The constructor that takes edit parameters passes them
' to the base form, builds the controls, then calls InitProperties. In add mode, InitProperties
' links the new item to the parent object, shows the linked discount's name, and binds the
' percentage and upper-limit editors.
Namespace EcoSun.Win.Fenrevel
Public Class EditZlavaMnozstevnaPol
    Inherits ObneDor.Fw.Win._frmEditDetail
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Only this constructor runs InitProperties, so the parameterless one leaves the editors
    ''' unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub
    Private ReadOnly Property ZlavaMnozstevna
        Get
            Return CType(EditObject, ObneDor.EcoSun.Data.tZlavaMnozstevnaPol).Zlava
        End Get
    End Property

    Private Sub InitProperties()
        If EditMod = EditMod.eAdd Then
            If Not IsNothing(ParentObject) Then
                ' Must run before the name is read, so a new item shows the parent's name.
                CType(EditObject, ObneDor.EcoSun.Data.tZlavaMnozstevnaPol).Zlava = ParentObject
            End If
        End If
        ' Copied once rather than bound, so edits to this editor don't reach the discount.
        BTextEditNazov.EditValue = ZlavaMnozstevna.Nazov
        BindXpoTextEdit(BTextEditPercento, "Percento")
        BindXpoTextEdit(BTextEditHornaHranica, "HornaHranica")
        InitPanels()
    End Sub

    Private Sub EditKarta_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

#Region "Layout Handler"
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        LayoutUpgradeReset(sender, e)

    End Sub
#End Region

End Class
End Namespace
