' Adds behaviour to the stock-card editing panel. The card-type combo and the related-items
' checkbox keep the card object and the dependent layout items in step, and both then call
' FormKatalog.menimTypKart. Ctrl+Enter is intercepted while the PLU number editor is active, and
' the editor's value is replaced by the result of DataSpolfunEcoSun.VratVolnePLU. The pricing
' checkbox shows or hides LayoutControlItem12 and clears its combo when unchecked.
Option Explicit On
Option Strict On

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.RichText
Imports ObneDor.Fw.Win
Imports TaxisDrvAPI

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelEditKartaSkladova
    Inherits uPanelEditKartaBase

    Public Sub NastavEditaciuPLU()
        LayoutControlItemCisloPLU.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutControlItemNazovPLU.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub
    '''<summary>
    '''Akonáhle sa zmení typ karty tak to niekam zapíšem.
    '''</summary>
    Private Sub BImageComboBoxEditKartaTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditKartaTyp.EditValueChanged

        ' When the combo has no value nothing runs, so the card type and the dependent controls
        ' keep their previous state.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BImageComboBoxEditKartaTyp.EditValue) Then

            ObjectKarta.Typ = CType(BImageComboBoxEditKartaTyp.EditValue, ObneDor.EcoSun.Data.eTypKarty)

            ' Materiál cards cannot have related items: the flag is forced to False, its checkbox
            ' is disabled and the two extra layout items are shown. Any other type reverses the
            ' control states but leaves the flag as it is.
            If ObjectKarta.Typ = ObneDor.EcoSun.Data.eTypKarty.Materiál Then

                ObjectKarta.ObsahujeSuvisiace = False
                BCheckEditSuvisiace.Enabled = False

                BLayoutControlItemGenerovatHV.ContentVisible = True
                layKartaZmatku.ContentVisible = True

            Else

                BCheckEditSuvisiace.Enabled = True
                BLayoutControlItemGenerovatHV.ContentVisible = False
                layKartaZmatku.ContentVisible = False

            End If
            ' This is called only when a value was present, after the card and the layout have
            ' been updated.
            FormKatalog.menimTypKart()

        End If

    End Sub
    Private Sub uPanelEditKartaSkladova_Load(sender As Object, e As EventArgs)

        If Systemove.IsDesignMode Then Exit Sub
        NastavEditaciuPLU()

        ' Read-only access to this named right locks BLookUpEditPozVSklade; other access levels
        ' leave it editable.
        If FormKatalog.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZmenaSkladovejPozicie") = Fw.Data.ePristup.Citanie Then
            BLookUpEditPozVSklade.ReadOnly = True
        End If
    End Sub

    Private Sub BCheckEditSuvisiace_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditSuvisiace.EditValueChanged
        FormKatalog.menimTypKart()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean

        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Control Or Keys.Enter
                BoloStlaceneCtrlEnter(VyprazdnitBuffer)
        End Select

        ' Once Ctrl+Enter has been handled, the base handler receives an empty message and
        ' Keys.None instead of the original keystroke.
        If VyprazdnitBuffer Then
            msg = Nothing
            keyData = Keys.None
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' VyprazdnitBuffer becomes True only while the PLU editor is active. The editor's current
    ''' value, converted with Convert.ToInt32, is passed with the card to VratVolnePLU as the
    ''' starting number.
    ''' </summary>
    Private Sub BoloStlaceneCtrlEnter(ByRef VyprazdnitBuffer As Boolean)

        VyprazdnitBuffer = False

        If Me.BCalcEditCisloPLU.IsEditorActive Then

            VyprazdnitBuffer = True
            Me.BCalcEditCisloPLU.EditValue = DataSpolfunEcoSun.VratVolnePLU(ObjectKarta, Convert.ToInt32(Me.BCalcEditCisloPLU.EditValue))

        End If

    End Sub
    Private Sub BCheckEditNaCpKalkulovatCenuAkoSada_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNaCpKalkulovatCenuAkoSada.CheckedChanged

        ' When checked, this shows LayoutControlItem12. When unchecked, it hides the item and also
        ' clears BImageComboBoxVypSadyCeny, so no stale selection is left behind.
        If Me.BCheckEditNaCpKalkulovatCenuAkoSada.Checked Then
            LayoutControlItem12.ContentVisible = True
            Return
        End If
        LayoutControlItem12.ContentVisible = False
        BImageComboBoxVypSadyCeny.EditValue = Nothing

    End Sub
End Class
End Namespace
