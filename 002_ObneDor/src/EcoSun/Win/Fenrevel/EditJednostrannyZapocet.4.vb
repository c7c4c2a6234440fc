' Form logic for editing a one-sided offset between two grids, the FA view over xpFA and the DO
' view over xpDO, whose items each carry a Zapocet amount and a Check flag. A change on one side,
' whether an edited amount, a toggled check or a Delete key, is handled in a fixed order: the row
' is processed, that grid is re-summed, and then DopocitajZapocty runs for the opposite side. A
' due-date filter applied to both collections re-prepares the offsets and recomputes everything.
' Delete, Enter and Tab are intercepted in ProcessCmdKey. Items are generated from both
' collections before validation, and payments can optionally be generated after saving.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditJednostrannyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' Mode passed to DopocitajZapocty: changes on the FA side pass FD, and changes on the DO side
    ''' pass FV.
    ''' </summary>
    Private Enum eAkoDopocitat As Integer
        FV = 0
        FD = 1
    End Enum

    Private Sub BoloStlaceneDelete(ByRef pVymazatBuffer As Boolean)
        ' Acts only while no cell editor is open, so Delete pressed while typing in a cell still
        ' reaches the editor.
        If BGridViewFA.IsFocusedView AndAlso (Not BGridViewFA.IsEditing) Then
            pVymazatBuffer = True
            RiadokVynuluj(BGridViewFA)
            SpocitajGridFA()
            DopocitajZapocty(eAkoDopocitat.FD)
        ElseIf BGridViewDO.IsFocusedView AndAlso (Not BGridViewDO.IsEditing) Then
            pVymazatBuffer = True
            RiadokVynuluj(BGridViewDO)
            SpocitajGridDO()
            DopocitajZapocty(eAkoDopocitat.FV)
        End If
    End Sub

    Private Sub BoloStlaceneTab(ByRef pVymazatBuffer As Boolean)
        ' Moves focus from one grid to the other; if neither grid view has focus, the flag stays
        ' False and Tab behaves normally.
        If BGridViewFA.IsFocusedView Then
            BGridControlDO.Select()
            pVymazatBuffer = True
        ElseIf BGridViewDO.IsFocusedView Then
            BGridControlFA.Select()
            pVymazatBuffer = True
        End If
    End Sub


    Private Sub VynulovatZadaneHodnoty()
        ' Returns before anything is changed if the user declines the confirmation.
        If Not Info.Yn("Vynulovať všetky zadané hodnoty zápočtov?") Then
            Exit Sub
        End If

        VynulovatZadaneHodnotyCore(xpFA)
        VynulovatZadaneHodnotyCore(xpDO)

        ' Totals are recomputed once, after both collections have been zeroed.
        SpocitajVsetko()
    End Sub

    Private Sub VynulovatZadaneHodnotyCore(pKolekcia As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka))
        For Each polozka As tJednostrannyZapocet.tEditPolozka In pKolekcia
            polozka.Zapocet = 0
        Next
    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim pBoloOvplyvnenieIneho = False
        Select Case keyData
            Case Keys.Delete : BoloStlaceneDelete(pBoloOvplyvnenieIneho)
            Case Keys.Enter : BoloStlaceneEnter(pBoloOvplyvnenieIneho)
            Case Keys.Tab : BoloStlaceneTab(pBoloOvplyvnenieIneho)
        End Select

        ' A handler that set the flag has handled the key itself, so msg is reset to its default
        ' value; keyData is still passed on to the base class.
        If pBoloOvplyvnenieIneho Then
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


#Region "01. Form"

    Private Sub EditJednostrannyZapocet_Load(sender As Object, e As EventArgs) _
        Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        ' Chooses the same initialization variant that the due-date handler uses when it
        ' re-prepares the offsets.
        If AjPredfaktury Then
            InicializaciaDataAjPredfaktury()
        Else
            InicializaciaData()
        End If
        InicializaciaDesign()
    End Sub

    Private Sub EditJednostrannyZapocet_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The due-date field is shown only in Edit and Novy modes.
        If EditMod = EditMod.Edit Or EditMod = EditMod.Novy Then
            LayoutControlItemDatumSpl.ContentVisible = True
        Else
            LayoutControlItemDatumSpl.ContentVisible = False
        End If

        BGridControlFA.Select()
    End Sub


#End Region

#Region "05. Spodok + priprava gridov + pripravzapocty + packa"


    Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) _
        Handles BDateEditDatum.EditValueChanged
        ' Guards against the event firing before the collections exist.
        If xpFA Is Nothing Or xpDO Is Nothing Then Exit Sub

        SpocitajGridFA()

        ' Selecting both controls in turn leaves focus on the DO grid.
        BGridControlFA.Select()
        BGridControlDO.Select()
    End Sub

    Private Sub RepositoryZapocetFV_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles RepositoryZapocetFA.Validating
        ' Order matters: the row is validated before the grid is summed, and the summed grid feeds
        ' the recalculation of the other side.
        RiadokValidacia(sender, BGridViewFA)

        SpocitajGridFA()

        DopocitajZapocty(eAkoDopocitat.FD)
    End Sub

    Private Sub RepositoryZapocetFD_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles RepositoryZapocetDO.Validating
        RiadokValidacia(sender, BGridViewDO)

        SpocitajGridDO()

        DopocitajZapocty(eAkoDopocitat.FV)
    End Sub


    Private Sub RepositoryCheckFA_EditValueChanged(sender As Object, e As EventArgs) _
        Handles RepositoryCheckFA.EditValueChanged
        Dim pPol As tJednostrannyZapocet.tEditPolozka = BGridViewFA.GetRow(BGridViewFA.FocusedRowHandle)
        If pPol Is Nothing Then Exit Sub
        ' NewValue can only be read from ChangingEventArgs. It is copied into the item directly so
        ' the sums that follow see the new check state.
        If TryCast(e, ChangingEventArgs) Is Nothing Then Exit Sub
        pPol.Check = CType(e, ChangingEventArgs).NewValue

        SpocitajGridFA()

        DopocitajZapocty(eAkoDopocitat.FD)
    End Sub

    Private Sub RepositoryCheckDO_EditValueChanged(sender As Object, e As EventArgs) _
        Handles RepositoryCheckDO.EditValueChanged
        Dim pPol As tJednostrannyZapocet.tEditPolozka = BGridViewDO.GetRow(BGridViewDO.FocusedRowHandle)
        If pPol Is Nothing Then Exit Sub
        If TryCast(e, ChangingEventArgs) Is Nothing Then Exit Sub
        pPol.Check = CType(e, ChangingEventArgs).NewValue

        SpocitajGridDO()

        DopocitajZapocty(eAkoDopocitat.FV)
    End Sub

    Private Sub EditJednostrannyZapocet_BeforeValidate() Handles Me.BeforeValidate
        ' Items are generated from the FA collection first and then from the DO collection.
        GenerujPolozky(xpFA)
        GenerujPolozky(xpDO)
    End Sub

    Private Sub BDateEditDatumSpl_EditValueChanged(sender As Object, e As EventArgs) _
        Handles BDateEditDatumSpl.EditValueChanged
        ' With an empty due date the criterion stays Nothing, which clears the filter on both
        ' collections.
        Dim mKriterium As CriteriaOperator = Nothing

        If xpFA Is Nothing Or xpDO Is Nothing Then Exit Sub

        If DataSpolFun.MaHodnotu(BDateEditDatumSpl.EditValue) Then
            Dim pDatumSplatnosti As Date = Convert.ToDateTime(BDateEditDatumSpl.EditValue)
            ' Builds "Saldo.DatumSplatnosti <= ?" with the time part dropped by .Date, so items
            ' due at any time on the chosen day are kept.
            mKriterium = CriteriaOperator.Parse(String.Format("{0}.{1} <= ?", "Saldo", "DatumSplatnosti"), pDatumSplatnosti.Date)
        End If

        xpFA.Filter = mKriterium
        xpDO.Filter = mKriterium

        If AjPredfaktury Then
            PripravZapoctyAjPFA()
        Else
            PripravZapocty()
        End If

        SpocitajVsetko()
    End Sub

    Private Sub BCalcEditRozdiel_EditValueChanged(sender As Object, e As EventArgs) _
        Handles BCalcEditRozdiel.EditValueChanged

        Dim pHodnota As Decimal

        ' A null or DBNull value leaves pHodnota at 0, which shows black; any nonzero difference,
        ' for example -0.01, shows red.
        If BCalcEditRozdiel.EditValue IsNot Nothing AndAlso Not IsDBNull(BCalcEditRozdiel.EditValue) Then
            pHodnota = Convert.ToDecimal(BCalcEditRozdiel.EditValue)
        End If

        If pHodnota = 0 Then
            CType(BCalcEditRozdiel.Properties, RepositoryItem).AppearanceReadOnly.ForeColor = Color.Black
        Else
            CType(BCalcEditRozdiel.Properties, RepositoryItem).AppearanceReadOnly.ForeColor = Color.Red
        End If
    End Sub

    Private Sub BarButtonItemVynulovat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemVynulovat.ItemClick
        VynulovatZadaneHodnoty()
    End Sub

    Private Sub BSimpleButtonVynulovat_Click(sender As Object, e As EventArgs) _
        Handles BSimpleButtonVynulovat.Click
        VynulovatZadaneHodnoty()
    End Sub


    Private Sub EditJednostrannyZapocet_AfterSave() Handles Me.AfterSave
        ' Payment generation is optional; declining leaves the saved offset as it is.
        If Not Info.Yn("Generovať úhrady?") Then
            Exit Sub
        End If

        ' Passes the saved edit object, the application, the unit of work and this form itself.
        uPanelGridJednostrannyZapocet.GenerovatUhrady(Me.EditObjectJednostrannyZapocet, Me.AplikaciaWin, Me.Uow, Me)
    End Sub

#End Region

End Class
End Namespace
