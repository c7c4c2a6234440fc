' Edit form for a single tVykonovaNorma record that binds its controls to the edited object's
' fields and lookups. It also shows or hides the cut-count row according to the selected
' operation's ZadavatRezy flag. For new records, activation and saving both attach the object to
' the parent tKatalog and give it a fresh Guid Oid. Changes in the operation lookup or the
' norm-minutes editor queue ZmenSadzby through BeginInvoke, so the visibility check runs after the
' current event has finished.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Fenrevel
Public Class EditVykonovaNormaRallevik

    Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Returns EditObject as tVykonovaNorma; the conversion fails at run time if the form edits
    ''' another type.
    ''' </summary>
    Private ReadOnly Property EditNorma As tVykonovaNorma
        Get

            Return EditObject

        End Get
    End Property

    Public Sub New()

        ' In the designer, control setup and data binding are skipped.
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
            Me.InitControls()
        End If

    End Sub


    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        If Not Systemove.IsDesignMode Then
            InitializeComponent()
            Me.InitControls()
        End If

    End Sub

    Private Sub InitControls()

        ' When the parent grid has a norm focused, its product's KartaPreVypocetVN is copied to
        ' the edited norm's product. The null-conditional chain yields Nothing if the focused norm
        ' has no product.
        If TypeOf ParentPanel.FocusedObject Is tVykonovaNorma Then

            If EditNorma.Vyrobok IsNot Nothing Then

                EditNorma.Vyrobok.KartaPreVypocetVN = CType(ParentPanel.FocusedObject, tVykonovaNorma)?.Vyrobok?.KartaPreVypocetVN

            End If

        End If

        BindXpoTextEdit(BCalcEditPoradoveCislo, NameOf(tVykonovaNorma.iPoradieRiadku))


        ' The query reads operations through EditUnitOfWork, so the chosen operation comes from
        ' the same session as the edited norm.
        Dim vxnooperacia As New Fw.Data.QueryHelper(New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tVyrobnaOperacia)(EditUnitOfWork), Nothing, "New(Oid)", "", "")

        BindSearchLookUpEditLinq(BLookUpEditXnoOperacia, GetType(tVyrobnaOperacia), NameOf(tVyrobnaOperacia.KodNazov), vxnooperacia, NameOf(tVykonovaNorma.Operacia) & "!", _
                                     New String() {NameOf(tVyrobnaOperacia.Kod), NameOf(tVyrobnaOperacia.Nazov), "$" & NameOf(tVyrobnaOperacia.KodNazov)}, 500, 0)

        BindXpoLookupView(BLookUpEditXnoTrieda, NameOf(tPracaTrieda.IdSadzba), GetView(Of tPracaTrieda)(Nothing, Nothing), NameOf(tVykonovaNorma.Trieda) & "!",
                          New String() {NameOf(tPracaTrieda.IDTriedy), NameOf(tPracaTrieda.Sadzba), "$" & NameOf(tPracaTrieda.IdSadzba)}, 0)

        BindXpoLookupView(BLookUpEditUroven, NameOf(tNormaUroven.NazovKod), GetView(Of tNormaUroven)(Nothing, Nothing), NameOf(tVykonovaNorma.Uroven) & "!",
                          New String() {NameOf(tNormaUroven.Kod), NameOf(tNormaUroven.Nazov), "$" & NameOf(tNormaUroven.NazovKod)}, 0)


        BindXpoLookupView(BLookUpEditObsluha, NameOf(tKoeficientObsluhy.NazovKoeficient), GetView(Of tKoeficientObsluhy)(Nothing, Nothing), NameOf(tVykonovaNorma.KoeficientObsluhy) & "!",
                          New String() {NameOf(tKoeficientObsluhy.Nazov), NameOf(tKoeficientObsluhy.Koeficient), "$" & NameOf(tKoeficientObsluhy.NazovKoeficient)}, 0)

        BindXpoTextEdit(BCalcEditMnozsto, NameOf(tVykonovaNorma.VfpMnozstvo))

        BindXpoTextEdit(BCalcEditNormoMin, NameOf(tVykonovaNorma.VfpNm))

        BindXpoTextEdit(BCalcEditPocetRezov, NameOf(tVykonovaNorma.PocetRezov))

        BindXpoTextEdit(BCalcEditNormoEura, NameOf(tVykonovaNorma.VfpNk))

        BindXpoTextEdit(BTextEditNazov, NameOf(tVykonovaNorma.Nazov))
        ' The "n3" mask shows and accepts three decimal places, and it is also used as the display
        ' format.
        NastavFormat(BCalcEditNormoMin)
        ' This sets the starting visibility of the cut-count row from an operation that is already
        ' assigned; with no operation, the layout default stays.
        If EditNorma.Operacia IsNot Nothing Then
            layPocetRezov.ContentVisible = EditNorma.Operacia.ZadavatRezy

        End If


        ' Norm minutes and norm euros are shown here but cannot be typed in.
        BCalcEditNormoMin.ReadOnly = True
        BCalcEditNormoEura.ReadOnly = True

    End Sub
    Private Sub NastavFormat(CalcEdit As bCalcEdit)
        CalcEdit.Properties.Mask.EditMask = "n3"
        CalcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
    End Sub

    Private Sub EditVykonovaNorma_AfterSave() Handles MyBase.AfterSave

        ' Only new records get their product link and a new Oid after saving; existing records are
        ' left unchanged.
        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then

            CType(EditObject, tVykonovaNorma).Vyrobok = TryCast(ParentObject, tKatalog)
            CType(EditObject, tVykonovaNorma).Oid = System.Guid.NewGuid

        End If

    End Sub

    Private Sub EditVykonovaNorma_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then


            CType(EditObject, tVykonovaNorma).Vyrobok = TryCast(ParentObject, tKatalog)
            CType(EditObject, tVykonovaNorma).Oid = System.Guid.NewGuid

        End If

    End Sub

    ''' <summary>
    ''' A saved layout that needs upgrading is dropped, and the default layout is restored instead.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        BLayoutControl1.RestoreDefaultLayout()
        BLayoutControl1.IsRestoredDefault = True

    End Sub

    Private Sub BLookUpEditXnoOperacia_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoOperacia.EditValueChanged
        ' The call is deferred so that it reads the lookup's selected object after the value
        ' change has been fully applied.
        BeginInvoke(New InvokeDelegate(AddressOf ZmenSadzby))
    End Sub

    Private Sub BCalcEditNormoMin_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditNormoMin.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf ZmenSadzby))
    End Sub

    Private Sub ZmenSadzby()
        ' It acts only when the lookup holds a Guid key. Clearing the lookup leaves the cut-count
        ' row's visibility as it was.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoOperacia.EditValue) AndAlso TypeOf (BLookUpEditXnoOperacia.EditValue) Is Guid Then

            Dim operacia As tVyrobnaOperacia = BLookUpEditXnoOperacia.EditValueObject

            layPocetRezov.ContentVisible = operacia.ZadavatRezy
        End If

    End Sub

End Class
End Namespace
