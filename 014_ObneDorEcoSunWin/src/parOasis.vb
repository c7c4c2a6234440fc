' Handles parts of the Oasis settings panel. It clears a price currency choice equal to the
' domestic currency, removes price levels marked unused from a combo, and shows or hides a layout
' item from a check box. Option Compare Text makes the currency-code comparison ignore case.
Option Compare Text
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Partial Public Class parOasis : Inherits ObneDor.EcoSun.Win._parEcoSun

    ''' <summary>
    ''' One handler serves all eight lookups; the sender tells which one to clear.
    ''' </summary>
    Private Sub BLookUpEditXpcMenaCeny_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcMenaCeny1.EditValueChanged, BLookUpEditXpcMenaCeny2.EditValueChanged, BLookUpEditXpcMenaCeny3.EditValueChanged, BLookUpEditXpcMenaCeny4.EditValueChanged, BLookUpEditXpcMenaCeny5.EditValueChanged, BLookUpEditXpcMenaCeny6.EditValueChanged, BLookUpEditXpcMenaCeny7.EditValueChanged, BLookUpEditXpcMenaCeny8.EditValueChanged
        Dim MenaCeny = CType(sender, bLookUpEditXpc).EditValue
        If DataSpolFun.MaHodnotu(MenaCeny) Then
            If TypeOf MenaCeny Is tMena Then
                ' Compares codes rather than objects, so a different tMena object with the same
                ' code is also cleared.
                If CType(MenaCeny, tMena).KodMeny = NastaveniaGlobal.DomacaMena.KodMeny Then
                    CType(sender, bLookUpEditXpc).EditValue = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the eight price characters, each paired with its matching price level.
    ''' </summary>
    Public Shared Sub odstranNePouzivaneCeny(ByVal BImageComboBoxEdit As Fw.Win.bImageComboBoxEdit, ByVal lGlobalOasis As tNastaveniaOasisGlobal)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny1, eCenoveHladiny.Cena_1, BImageComboBoxEdit)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny2, eCenoveHladiny.Cena_2, BImageComboBoxEdit)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny3, eCenoveHladiny.Cena_3, BImageComboBoxEdit)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny4, eCenoveHladiny.Cena_4, BImageComboBoxEdit)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny5, eCenoveHladiny.Cena_5, BImageComboBoxEdit)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny6, eCenoveHladiny.Cena_6, BImageComboBoxEdit)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny7, eCenoveHladiny.Cena_7, BImageComboBoxEdit)
        odstranzZoznamuAk(lGlobalOasis.CharakterCeny8, eCenoveHladiny.Cena_8, BImageComboBoxEdit)

    End Sub

    Private Shared Sub odstranzZoznamuAk(ByVal leCharakterCeny As eCharakterCeny, ByVal leCenoveHladiny As eCenoveHladiny, ByVal BImageComboBoxEdit1 As Fw.Win.bImageComboBoxEdit)
        ' Only Nepoužívať removes the level; any other character leaves its item in the list.
        If leCharakterCeny = eCharakterCeny.Nepoužívať Then
            BImageComboBoxEdit1.OdstranItem(leCenoveHladiny)
        End If

    End Sub

    Private Sub NastavItemObjDoOkstavu(ByVal lPovol As Boolean)
        BLayoutControlItemObjDoOkstavu.ContentVisible = lPovol
    End Sub

    ''' <summary>
    ''' A checked box shows the item's content; unchecking hides it.
    ''' </summary>
    Private Sub BCheckEditZapornyOkstav_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZapornyOkstav.CheckedChanged
        NastavItemObjDoOkstavu(BCheckEditZapornyOkstav.Checked)
    End Sub


End Class
