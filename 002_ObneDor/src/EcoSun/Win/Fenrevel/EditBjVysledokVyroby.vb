' A detail edit form for a production-result record, which is held as EditObject. Each constructor
' runs control setup only outside design mode. In new mode, setup links the record to its parent
' plan, then binds lookups and numeric editors to the record's fields and attaches a child grid
' for its Rozpis collection. The read-only bad-count editor is filled on Load, and a button moves
' the reject count into the good count.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class EditBjVysledokVyroby
    Inherits Fw.Win._frmEditDetail

    Public Sub New()
        If Fw.Base.Systemove.IsDesignMode = False Then
            InitializeComponent()
            InitControls()
        End If
    End Sub

    ''' <summary>
    ''' The parameters go to the base form first, so EditObject, ParentObject and EditMod are set
    ''' before InitControls reads them.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If Fw.Base.Systemove.IsDesignMode = False Then
            InitializeComponent()
            InitControls()
        End If
    End Sub

    ''' <summary>
    ''' Each read casts EditObject again, so the form expects a tBjVysledokVyroby as its edited
    ''' object.
    ''' </summary>
    Private ReadOnly Property Plan As EcoSun.Data.tBjPlanVyroby
        Get
            Return CType(EditObject, EcoSun.Data.tBjVysledokVyroby).Plan
        End Get
    End Property

    Private ReadOnly Property Rozpis As Object
        Get
            Return CType(EditObject, EcoSun.Data.tBjVysledokVyroby).Rozpis
        End Get
    End Property

    Private Sub InitControls()

        ' The parent plan must be assigned before the Plan checks below, or a new record would
        ' always be blocked from viewing.
        If EditMod = Fw.Win.EditMod.Nove Then
            If ParentObject IsNot Nothing Then
                CType(EditObject, EcoSun.Data.tBjVysledokVyroby).Plan = CType(ParentObject, EcoSun.Data.tBjPlanVyroby)
            End If
        End If
        ' The plan caption shows only when the plan has a named product, a nonzero Plan value and
        ' a machine; otherwise ZakazPrezeranie is set.
        If Not Plan?.Vyrobok?.KatalogCisloNazov Is Nothing AndAlso Plan?.Plan <> 0 AndAlso Not Plan?.Stroj Is Nothing Then
            BTextEditPlan.EditValue = Plan.Vyrobok.KatalogCisloNazov
        Else
            ZakazPrezeranie = True
        End If
        BTextEditPlan.Enabled = False
        BindXpoGridLookup(BGridLookUpEditXnoDovodPrestoj, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tNahradaPravo)), "PrestojDovod!", New String() {"Nazov"}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoZmena, "Kod", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tBjZmena)), "Zmena" & "!", New String() {"Kod", "Cas"}, 0)
        BindSearchLookUpEdit(BSearchLookUpEditXnoVyrobca, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(EcoSun.Data.tTypPravo)), "VyrobcaMaterialu!", New String() {"Nazov"}, 0)
        BindXpoTextEdit(BCalcEditDobre, "Dobre")
        ' The bad count is left unbound and disabled, and gets its value in the Load handler.
        BCalcEditZle.Enabled = False
        BindXpoTextEdit(BCalcEditPrestoj, "PrestojCas")
        BindXpoTextEdit(BCalcEditReject, "Reject")
        BindXpoTextEdit(BCalcEditKavita, "Kavita")
        BindXpoTextEdit(BCalcEditCyklus, "Cyklus")
        BCalcEditKavita.SetFormatInteger()

        'rozpis
        UPanelGrid1.InitAsChildEdit(EditObject, "Rozpis", GetType(EditBjRozpis), AplikaciaWin, True, Nothing, True)


    End Sub
    Private Function NormalizeNazov(input As String) As String
        If String.IsNullOrEmpty(input) Then
            Return ""
        End If

        Dim cleaned As String = input.ToLower()
        ' Keeps letters only, so "Ab-1 c" becomes "abc".
        cleaned = New String(cleaned.Where(Function(c) Char.IsLetter(c)).ToArray())
        Return cleaned
    End Function

    Private Sub EditBjVysledokVyroby_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Adds the record's Zle to whatever value the editor already holds.
        BCalcEditZle.EditValue += CType(EditObject, EcoSun.Data.tBjVysledokVyroby).Zle
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        PripocitajReject()
    End Sub

    Private Sub PripocitajReject()
        ' The test reads the record's Reject, while the amounts moved come from the editors; for
        ' example, Dobre 100 and Reject 5 become 105 and 0.
        If CType(EditObject, EcoSun.Data.tBjVysledokVyroby).Reject > 0 Then
            BCalcEditDobre.EditValue += BCalcEditReject.EditValue
            BCalcEditReject.EditValue = 0
            BCalcEditReject.Refresh()
            BCalcEditDobre.Refresh()
        End If


    End Sub

    Private Sub EditBjVysledokVyroby_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim Vysl As EcoSun.Data.tBjVysledokVyroby = CType(EditObject, EcoSun.Data.tBjVysledokVyroby)
        If Not Vysl?.Plan?.Resin?.Katalog.Vyrobca Is Nothing Then

        End If
    End Sub
End Class
End Namespace
