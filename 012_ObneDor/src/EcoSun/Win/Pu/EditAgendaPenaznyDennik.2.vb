' Sets up the edit form for one of four agenda kinds by toggling `Enabled` and `LayoutVisibility`
' on the form's editors and DevExpress layout items. Each of the four private subs writes a fixed
' set of values straight onto the controls, computes nothing and returns nothing. They share only
' the controls themselves. No sub resets every item, so any control a sub does not assign keeps
' the state the previous call or the designer left. Switching agenda types therefore depends on
' the exact set each sub assigns, not only on which sub ran last.
Imports DevExpress.XtraLayout.Utils

Namespace EcoSun.Win.Pu
Partial Public Class EditAgendaPenaznyDennik
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Shows and enables `BTextEditIBAN`, `BTextEditKBU`, `BTextEditUcet` and `BTextEditSwift` with
    ''' their layout items, and collapses the form to a single `DruhDok` and `CisRad` pair by hiding
    ''' the V-suffixed items. It never sets visibility on the `PrijemNulova`, `VydajNulova`,
    ''' `PrijemZakladna` or `VydajZakladna` items or `BEmptySpaceItem12`, so those stay hidden if
    ''' `agendaSocialny` or `agendaPriebezna` ran before.
    ''' </summary>
    Private Sub agendaBanka()
        Me.BCheckEditZlucitPolozky.Enabled = True
        Me.LayoutControlItem1.Visibility = LayoutVisibility.Always
        Me.BLookUpEditMena.Enabled = True
        Me.BTextEditIBAN.Enabled = True
        Me.BTextEditKBU.Enabled = True
        Me.BTextEditUcet.Enabled = True
        Me.BTextEditSwift.Enabled = True
        ' The `Prijem`/`Vydaj` labels are disabled here and then hidden further down, since only
        ' one document-kind and number-series pair is shown in this mode.
        Me.SimpleLabelItemPrijem.Enabled = False
        Me.SimpleLabelItemVydaj.Enabled = False
        Me.BLookUpEditDruhDok.Enabled = True
        ' Only the V-suffixed lookups are disabled; the unsuffixed `BLookUpEditDruhDok` and
        ' `BLookUpEditXpcCisRad` stay editable as the single pair in use.
        Me.BLookUpEditXpcDruhDokV.Enabled = False
        Me.BLookUpEditXpcCisRad.Enabled = True
        Me.BLookUpEditXpcCisRadV.Enabled = False
        Me.BLookUpEditNulovaP.Enabled = True
        Me.BLookUpEditNulovaV.Enabled = True
        Me.BLookUpEditZakladnaP.Enabled = True
        Me.BLookUpEditZakladnaV.Enabled = True
        Me.BDateEditZavierkovyDatum.Enabled = True
        Me.BCalcEditZavierkovyKR.Enabled = True
        ' Hidden items release their space in the layout, so showing these four re-expands the
        ' account area that the other three subs collapse.
        Me.LayoutControlItemIBAN.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemSwift.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemUcet.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemKBU.Visibility = LayoutVisibility.Always
        Me.SimpleLabelItemPrijem.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItemVydaj.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemDruhDok.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemDruhDokV.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemCisRad.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemCisRadV.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemAdresar.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemPrirastkoveCislovanie.Visibility = LayoutVisibility.Always
        ' `BEmptySpaceItem7` is hidden here but no sub in this file shows it again.
        Me.BEmptySpaceItem7.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItem3.Visibility = LayoutVisibility.Always
        Me.SimpleLabelItem4.Visibility = LayoutVisibility.Always
        Me.BTextEditTextDruhPohybu.Enabled = True
        Me.LayoutControlItemDruhPohybu.Visibility = LayoutVisibility.Always
        Me.BTextEditTextNaVypise.Enabled = True
        Me.LayoutControlItemTextNaVypise.Visibility = LayoutVisibility.Always
        ' `BLayoutControlItem1` to `BLayoutControlItem4` are visible only in this mode; the other
        ' three subs all hide them.
        Me.BLayoutControlItem1.Visibility = LayoutVisibility.Always
        Me.BLayoutControlItem2.Visibility = LayoutVisibility.Always
        Me.BLayoutControlItem3.Visibility = LayoutVisibility.Always
        Me.BLayoutControlItem4.Visibility = LayoutVisibility.Always
    End Sub


    ''' <summary>
    ''' Hides the account fields and shows paired P and V columns for document kind, number series,
    ''' `Nulova` and `Zakladna`, with the `Prijem`/`Vydaj` labels above them. It leaves
    ''' `BEmptySpaceItem7` and the layout items of the closing-date editors untouched.
    ''' </summary>
    Private Sub agendaInyPV()
        Me.BCheckEditZlucitPolozky.Enabled = True
        Me.LayoutControlItem1.Visibility = LayoutVisibility.Always
        Me.BLookUpEditMena.Enabled = True
        ' Account editors are disabled as well as hidden, so they cannot take input even if a
        ' later call makes their layout items visible again without enabling them.
        Me.BTextEditIBAN.Enabled = False
        Me.BTextEditKBU.Enabled = False
        Me.BTextEditUcet.Enabled = False
        Me.BTextEditSwift.Enabled = False
        Me.SimpleLabelItemPrijem.Enabled = True
        Me.SimpleLabelItemVydaj.Enabled = True
        Me.BLookUpEditDruhDok.Enabled = True
        ' The V-suffixed lookups are enabled here, whereas `agendaBanka` disables them; both
        ' columns are in use in this mode.
        Me.BLookUpEditXpcDruhDokV.Enabled = True
        Me.BLookUpEditXpcCisRad.Enabled = True
        Me.BLookUpEditXpcCisRadV.Enabled = True
        Me.BLookUpEditNulovaP.Enabled = True
        Me.BLookUpEditNulovaV.Enabled = True
        Me.BLookUpEditZakladnaP.Enabled = True
        Me.BLookUpEditZakladnaV.Enabled = True
        Me.BDateEditZavierkovyDatum.Enabled = True
        Me.BCalcEditZavierkovyKR.Enabled = True
        Me.LayoutControlItemIBAN.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemSwift.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemUcet.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemKBU.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItemPrijem.Visibility = LayoutVisibility.Always
        Me.SimpleLabelItemVydaj.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemDruhDok.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemDruhDokV.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemCisRad.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemCisRadV.Visibility = LayoutVisibility.Always
        ' These four items are set explicitly, so this sub restores them after `agendaSocialny` or
        ' `agendaPriebezna` has hidden them.
        Me.LayoutControlItemPrijemNulova.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemVydajNulova.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemPrijemZakladna.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemVydajZakladna.Visibility = LayoutVisibility.Always
        ' `LayoutControlItemAdresar` and `LayoutControlItemPrirastkoveCislovanie` are shown only
        ' by `agendaBanka`.
        Me.LayoutControlItemAdresar.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemPrirastkoveCislovanie.Visibility = LayoutVisibility.Never
        Me.BEmptySpaceItem12.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItem3.Visibility = LayoutVisibility.Always
        Me.SimpleLabelItem4.Visibility = LayoutVisibility.Always
        Me.BTextEditTextDruhPohybu.Enabled = True
        Me.LayoutControlItemDruhPohybu.Visibility = LayoutVisibility.Always
        Me.BTextEditTextNaVypise.Enabled = True
        Me.LayoutControlItemTextNaVypise.Visibility = LayoutVisibility.Always
        Me.BLayoutControlItem1.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem2.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem3.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem4.Visibility = LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' Keeps both document-kind and number-series columns, like `agendaInyPV`, but disables and
    ''' hides the `Nulova` and `Zakladna` lookups and disables the closing-date and `KR` editors. It
    ''' also disables `BLookUpEditMena` while leaving its layout visibility as it was.
    ''' </summary>
    Private Sub agendaSocialny()
        ' The check box is cleared before being disabled. Otherwise a value checked in an earlier
        ' mode would stay set while the user can no longer change it.
        Me.BCheckEditZlucitPolozky.Checked = False
        Me.BCheckEditZlucitPolozky.Enabled = False
        ' Unlike `agendaPriebezna`, this sub keeps the check box's layout item visible, so the
        ' cleared, disabled box is still shown.
        Me.LayoutControlItem1.Visibility = LayoutVisibility.Always
        Me.BLookUpEditMena.Enabled = False
        Me.BTextEditIBAN.Enabled = False
        Me.BTextEditKBU.Enabled = False
        Me.BTextEditUcet.Enabled = False
        Me.BTextEditSwift.Enabled = False
        Me.SimpleLabelItemPrijem.Enabled = True
        Me.SimpleLabelItemVydaj.Enabled = True
        Me.BLookUpEditDruhDok.Enabled = True
        Me.BLookUpEditXpcDruhDokV.Enabled = True
        Me.BLookUpEditXpcCisRad.Enabled = True
        Me.BLookUpEditXpcCisRadV.Enabled = True
        Me.BLookUpEditNulovaP.Enabled = False
        Me.BLookUpEditNulovaV.Enabled = False
        Me.BLookUpEditZakladnaP.Enabled = False
        Me.BLookUpEditZakladnaV.Enabled = False
        ' The closing-date and `KR` editors are only disabled, never hidden, in this file, so they
        ' stay on screen greyed out.
        Me.BDateEditZavierkovyDatum.Enabled = False
        Me.BCalcEditZavierkovyKR.Enabled = False
        Me.LayoutControlItemIBAN.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemSwift.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemUcet.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemKBU.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItemPrijem.Visibility = LayoutVisibility.Always
        Me.SimpleLabelItemVydaj.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemDruhDok.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemDruhDokV.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemCisRad.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemCisRadV.Visibility = LayoutVisibility.Always
        Me.LayoutControlItemPrijemNulova.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemVydajNulova.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemPrijemZakladna.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemVydajZakladna.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemAdresar.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemPrirastkoveCislovanie.Visibility = LayoutVisibility.Never
        Me.BEmptySpaceItem12.Visibility = LayoutVisibility.Never
        ' `SimpleLabelItem4` is hidden below but `SimpleLabelItem3` is left as it was. One of the
        ' two labels can therefore remain visible from an earlier mode.
        Me.BEmptySpaceItem7.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItem4.Visibility = LayoutVisibility.Never
        Me.BTextEditTextDruhPohybu.Enabled = True
        Me.LayoutControlItemDruhPohybu.Visibility = LayoutVisibility.Always
        Me.BTextEditTextNaVypise.Enabled = True
        Me.LayoutControlItemTextNaVypise.Visibility = LayoutVisibility.Always
        Me.BLayoutControlItem1.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem2.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem3.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem4.Visibility = LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' Disables and hides nearly every optional field, leaving the form with only the controls this
    ''' file never touches. It also hides `BEmptySpaceItem11`, `BEmptySpaceItem5` and
    ''' `BEmptySpaceItemDruhDPH`, which only this sub assigns, so they stay hidden after switching
    ''' to any other mode.
    ''' </summary>
    Private Sub agendaPriebezna()
        ' Cleared first for the same reason as in `agendaSocialny`; here the check box's layout
        ' item is hidden as well.
        Me.BCheckEditZlucitPolozky.Checked = False
        Me.BCheckEditZlucitPolozky.Enabled = False
        Me.LayoutControlItem1.Visibility = LayoutVisibility.Never
        Me.BLookUpEditMena.Enabled = False
        Me.BTextEditIBAN.Enabled = False
        Me.BTextEditKBU.Enabled = False
        Me.BTextEditUcet.Enabled = False
        Me.BTextEditSwift.Enabled = False
        Me.SimpleLabelItemPrijem.Enabled = False
        Me.SimpleLabelItemVydaj.Enabled = False
        ' Both P and V lookups for document kind and number series are disabled and hidden below.
        ' No document-kind or numbering choice is offered in this mode.
        Me.BLookUpEditDruhDok.Enabled = False
        Me.BLookUpEditXpcDruhDokV.Enabled = False
        Me.BLookUpEditXpcCisRad.Enabled = False
        Me.BLookUpEditXpcCisRadV.Enabled = False
        Me.BLookUpEditNulovaP.Enabled = False
        Me.BLookUpEditNulovaV.Enabled = False
        Me.BLookUpEditZakladnaP.Enabled = False
        Me.BLookUpEditZakladnaV.Enabled = False
        Me.BDateEditZavierkovyDatum.Enabled = False
        Me.BCalcEditZavierkovyKR.Enabled = False
        Me.LayoutControlItemIBAN.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemSwift.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemUcet.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemKBU.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItemPrijem.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItemVydaj.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemDruhDok.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemDruhDokV.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemCisRad.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemCisRadV.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemPrijemNulova.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemVydajNulova.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemPrijemZakladna.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemVydajZakladna.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemAdresar.Visibility = LayoutVisibility.Never
        Me.LayoutControlItemPrirastkoveCislovanie.Visibility = LayoutVisibility.Never
        ' Hiding the spacer items lets the remaining layout close up rather than leave blank gaps
        ' where the hidden fields were.
        Me.BEmptySpaceItem12.Visibility = LayoutVisibility.Never
        Me.BEmptySpaceItem11.Visibility = LayoutVisibility.Never
        Me.BEmptySpaceItem7.Visibility = LayoutVisibility.Never
        Me.BEmptySpaceItem5.Visibility = LayoutVisibility.Never
        Me.BEmptySpaceItemDruhDPH.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItem3.Visibility = LayoutVisibility.Never
        Me.SimpleLabelItem4.Visibility = LayoutVisibility.Never
        Me.BCheckEditZlucitPolozky.Enabled = False
        Me.LayoutControlItem1.Visibility = LayoutVisibility.Never
        ' The movement-type and statement-text editors are disabled and hidden only in this mode;
        ' the other three subs all enable and show them.
        Me.BTextEditTextDruhPohybu.Enabled = False
        Me.LayoutControlItemDruhPohybu.Visibility = LayoutVisibility.Never
        Me.BTextEditTextNaVypise.Enabled = False
        Me.LayoutControlItemTextNaVypise.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem1.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem2.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem3.Visibility = LayoutVisibility.Never
        Me.BLayoutControlItem4.Visibility = LayoutVisibility.Never
    End Sub

End Class
End Namespace
