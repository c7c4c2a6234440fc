' Grid panel that orders its rows by date and, for tDochDatumy rows, colours whole rows by error
' fields. PoInit replaces any existing sort with an ascending "Datum" sort. SetRowStyle adds three
' row-wide conditions before calling the base SetRowStyle: strikeout when Chyba is True, blue text
' when ChybaHodinCrm is positive and red text when it is negative.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class uPanelGridDochZenrilio

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub uPanelGrid_PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
    End Sub

    Private Sub uPanelGridPraca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Clearing SortInfo first makes "Datum" the only sort column, discarding any sort the base
        ' initialisation set.
        GridView.SortInfo.Clear()
        ZotriedStlpec("Datum")
    End Sub

    Private Sub ZotriedStlpec(ByVal lNewVariable As String)

        Dim stlpec As GridColumn

        stlpec = GridView.Columns(lNewVariable)
        ' A field name with no matching grid column gives Nothing, and the sort is then left
        ' untouched.
        If stlpec IsNot Nothing Then
            stlpec.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        End If

    End Sub

    Public Overrides Sub SetRowStyle()

        ' Only tDochDatumy gets these conditions; other object types skip the base SetRowStyle
        ' call as well.
        If ObjectType = GetType(tDochDatumy) Then

            Dim format As New bStyleFormatConditionStatic
            Dim greenAltRowColor = Color.Red
            Dim bgColorGreenAlt = Color.Blue

            format.Column = GridView.Columns("Chyba")
            format.Appearance.Options.HighPriority = True
            Me.AddFormatCondition(format)
            format.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
            format.Value1 = True
            ' Keeps the current font name and size and changes only the style to strikeout.
            format.Appearance.Font = New Font(format.Appearance.Font.Name, format.Appearance.Font.Size, FontStyle.Strikeout)
            ' Formats the whole row rather than just the Chyba cell.
            format.ApplyToRow = True

            format = New bStyleFormatConditionStatic
            format.Appearance.Options.HighPriority = True
            Me.AddFormatCondition(format)
            format.Column = GridView.Columns("ChybaHodinCrm")
            format.Condition = DevExpress.XtraGrid.FormatConditionEnum.Greater
            format.Value1 = 0
            format.Appearance.ForeColor = bgColorGreenAlt
            format.ApplyToRow = True

            format = New bStyleFormatConditionStatic
            format.Appearance.Options.HighPriority = True
            Me.AddFormatCondition(format)
            format.Column = GridView.Columns("ChybaHodinCrm")
            ' For example, ChybaHodinCrm 2 gives blue text, -1 gives red, and 0 matches neither
            ' condition.
            format.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
            format.Value1 = 0
            format.Appearance.ForeColor = greenAltRowColor
            format.ApplyToRow = True

            ' Runs after all three conditions are added.
            MyBase.SetRowStyle()
        End If

    End Sub

End Class
