' Collects what a column setup reads from a panel: string-keyed dictionaries of formats and column
' changes, data-source and summary flags, element and helper types, and identifying strings.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraVerticalGrid

Public Interface IPanelStlpce


    ''' <summary>
    ''' A Dictionary created without a comparer matches these keys by exact, case-sensitive text.
    ''' </summary>
    Property FormatColumnsDict As Collections.Generic.Dictionary(Of String, String)
    Property ChangeColumnsDict As Collections.Generic.Dictionary(Of String, ChangeSunColumn)

    Property IsLinqDatasource As Boolean

    Property MaSumary As Boolean
    Property DataTypeCollection As Type

    Property StlpcePostFix As String
    Property PomObjectType As Type
    Property Oid As String
    ''' <summary>The data environment of the panel whose columns are set up.</summary>
    Property Aplikaciadata As AplikaciaData

End Interface
