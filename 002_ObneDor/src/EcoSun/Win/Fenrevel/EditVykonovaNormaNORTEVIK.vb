' Edit form for a tVykonovaNorma record that binds its row order, operation lookup, pieces per
' hour, standard minutes, rate and final flag to editors. Both constructors skip all setup in
' design mode, then build the designer controls before InitControls binds them. In insert mode,
' the record gets the parent tKatalog as Vyrobok and a new Guid both when the form activates and
' after save. Changes to the operation or the standard minutes queue ZmenSadzby through
' BeginInvoke.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditVykonovaNormaNORTEVIK

#Region " Windows kod "

    Public Sub New()
        MyBase.New()

        ' In design mode the constructor returns before InitializeComponent, so no bindings or
        ' data access run inside the designer.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' Výzva pre Windows Form Designer.
        InitializeComponent()

        ' InitControls must follow InitializeComponent because it binds the controls created
        ' there.
        InitControls()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' Výzva pre Windows Form Designer.
        InitializeComponent()

        InitControls()
    End Sub

#End Region

    Private Sub InitControls()

        ' The product's KartaPreVypocetVN is copied only when the panel's focused row is a
        ' tVykonovaNorma and the edited record already has a product.
        Dim Kat = TryCast(ParentPanel.FocusedObject, tVykonovaNorma)
        If Kat IsNot Nothing Then
            If TryCast(EditObject, tVykonovaNorma).Vyrobok IsNot Nothing Then
                TryCast(EditObject, tVykonovaNorma).Vyrobok.KartaPreVypocetVN = TryCast(ParentPanel.FocusedObject, tVykonovaNorma)?.Vyrobok?.KartaPreVypocetVN
            End If
        End If

        BindXpoTextEdit(BCalcEditPoradoveCislo, NameOf(tVykonovaNorma.iPoradieRiadku))

        ' Operations come from the form's own unit of work, so the chosen tVyrobnaOperacia belongs
        ' to the same session as the edited record.
        Dim XnoOperacia = New QueryHelper(New DevExpress.Xpo.XPQuery(Of tVyrobnaOperacia)(EditUnitOfWork), Nothing, "New(Oid)", "", "")
        BindSearchLookUpEditLinq(BLookUpEditXnoOperacia, GetType(tVyrobnaOperacia), NameOf(tVyrobnaOperacia.KodNazov), XnoOperacia, "Operacia!",
                                 New String() {NameOf(tVyrobnaOperacia.Kod), NameOf(tVyrobnaOperacia.Nazov), "$" & NameOf(tVyrobnaOperacia.KodNazov)}, 500, 0)
        BindXpoTextEdit(BCalcEditKusyZaHod, NameOf(tVykonovaNorma.KusyZaHod))
        BindXpoTextEdit(BCalcEditNormoMin, NameOf(tVykonovaNorma.NormoMinuty))
        BindXpoTextEdit(BTextEditSadzba, NameOf(tVykonovaNorma.Sadzba))
        BindXpoCheckEdit(BCheckEditFinal, NameOf(tVykonovaNorma.Finalna))

        NastavFormat(BCalcEditKusyZaHod)
        NastavFormat(BCalcEditNormoMin)
        NastavFormat(BTextEditSadzba)
        ' Standard minutes can be shown but not typed.
        BCalcEditNormoMin.ReadOnly = True
    End Sub

    Private Sub NastavFormat(ByVal CalcEdit As bCalcEdit)
        ' With the "n3" mask, 1.5 appears as 1.500, and the display format matches while the
        ' editor is not focused.
        CalcEdit.Properties.Mask.EditMask = "n3"
        CalcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

    Private Sub EditVykonovaNorma_AfterSave() Handles Me.AfterSave
        If EditMod = EditMod.Insert Then
            TryCast(EditObject, tVykonovaNorma).Vyrobok = TryCast(ParentObject, tKatalog)
            TryCast(EditObject, tVykonovaNorma).Oid = Guid.NewGuid()
        End If
    End Sub

    Private Sub EditVykonovaNorma_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If EditMod = EditMod.Insert Then
            TryCast(EditObject, tVykonovaNorma).Vyrobok = TryCast(ParentObject, tKatalog)
            TryCast(EditObject, tVykonovaNorma).Oid = Guid.NewGuid()
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BLookUpEditXnoOperacia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoOperacia.EditValueChanged
        ' BeginInvoke runs ZmenSadzby later on the message loop, after the editor has finished
        ' committing its new value.
        BeginInvoke(New InvokeDelegate(AddressOf ZmenSadzby))
    End Sub

    Private Sub BCalcEditNormoMin_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditNormoMin.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf ZmenSadzby))
    End Sub

    Delegate Sub InvokeDelegate()
    Private Sub ZmenSadzby()

        ' ZmenSadzby returns unless the lookup holds a value of type Guid.
        If Not MaHodnotu(BLookUpEditXnoOperacia.EditValue) Then Return
        If Not TypeOf BLookUpEditXnoOperacia.EditValue Is Guid Then Return

        Dim XpoOperacia = CType(BLookUpEditXnoOperacia.EditValueObject, tVyrobnaOperacia)

    End Sub


End Class
End Namespace
