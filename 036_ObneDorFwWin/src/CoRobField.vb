Imports DevExpress.XtraPivotGrid

Public Class CoRobField
    Property Corobim As Integer
    Property PolePivot As DevExpress.XtraPivotGrid.PivotGridField

    ''' <summary>
    ''' Pomocná trieda, ktorá obsahuje id vystuypu programu, v ktorom bol použitý zoz.pod obli
    ''' a meno Editačného poľa v pivotgride.
    ''' </summary>
    Sub New(ByVal param1 As Integer, ByVal field As PivotGridField)
        ' Values are stored unchecked, so a Nothing field or any integer code is accepted.
        Corobim = param1
        PolePivot = field
    End Sub


End Class
