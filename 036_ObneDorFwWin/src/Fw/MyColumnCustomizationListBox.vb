Imports DevExpress.XtraEditors.Customization
Imports DevExpress.XtraGrid.Columns

''' <summary>
''' Column list of the grid's column chooser (bCustomizationForm): only the hidden columns whose caption
''' or field name contains the pattern typed above the list.
''' </summary>
Public Class MyColumnCustomizationListBox
    Inherits CustomizationListBoxBase

    Private ReadOnly form As bCustomizationForm

    Public Sub New(ByVal lForm As bCustomizationForm)
        MyBase.New(lForm)
        form = lForm
    End Sub

    Protected Overrides Function ShowItem(ByVal item As Object) As Boolean
        Return VyhovujeVzoru(TryCast(item, GridColumn), form.Pattern)
    End Function

    ''' <summary>An empty pattern lets every column through; otherwise caption or field name must contain it (any case).</summary>
    Friend Shared Function VyhovujeVzoru(ByVal stlpec As GridColumn, ByVal vzor As String) As Boolean
        If stlpec Is Nothing Then Return False
        If String.IsNullOrEmpty(vzor) Then Return True
        Dim text = If(stlpec.GetCaption(), "") & " " & If(stlpec.FieldName, "")
        Return text.IndexOf(vzor, StringComparison.CurrentCultureIgnoreCase) >= 0
    End Function
End Class

''' <summary>The same list for the banded grid's column chooser (bBandedCustomizationForm).</summary>
Public Class MyBandedColumnCustomizationListBox
    Inherits CustomizationListBoxBase

    Private ReadOnly form As bBandedCustomizationForm

    Public Sub New(ByVal lForm As bBandedCustomizationForm)
        MyBase.New(lForm)
        form = lForm
    End Sub

    Protected Overrides Function ShowItem(ByVal item As Object) As Boolean
        Return MyColumnCustomizationListBox.VyhovujeVzoru(TryCast(item, GridColumn), form.Pattern)
    End Function
End Class
