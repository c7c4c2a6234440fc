''' <summary>
''' Vnútorný zoznam rozbaľovacieho výberu so zaškrtávaním: riadky sú položky editora (tie isté objekty),
''' takže stav zaškrtnutia je stále ten, ktorý vidí používateľ.
''' </summary>
<System.ComponentModel.ToolboxItem(False)>
Public Class bCheckedListBox
    Inherits DevExpress.XtraEditors.CheckedListBoxControl

    ''' <summary>Naplní zoznam položkami editora v ich poradí.</summary>
    Friend Sub NacitajPolozky(ByVal polozky As DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection)
        Items.Clear()
        For Each polozka As DevExpress.XtraEditors.Controls.CheckedListBoxItem In polozky
            Items.Add(polozka)
        Next
    End Sub
End Class
