' Standalone holder for the column settings required by IPanelStlpce: formatting and change
' dictionaries, data-source type information, a summary flag, a column-name suffix and an Oid. It
' keeps these values without a visible panel behind them, and nothing else happens in it.
Imports ObneDor.Fw.Data
Public Class SunVirtualPanel

    Implements IPanelStlpce

    ''' <summary>
    ''' Both dictionaries start as Nothing, so callers must assign them before adding entries.
    ''' </summary>
    Public Property FormatColumnsDict As Dictionary(Of String, String) = Nothing Implements IPanelStlpce.FormatColumnsDict
    Public Property ChangeColumnsDict As Dictionary(Of String, ChangeSunColumn) = Nothing Implements IPanelStlpce.ChangeColumnsDict

    Public Property PomObjectType As Type Implements IPanelStlpce.PomObjectType
    Public Property IsLinqDatasource As Boolean Implements IPanelStlpce.IsLinqDatasource
    Public Property MaSumary As Boolean Implements IPanelStlpce.MaSumary
    Public Property Aplikaciadata As AplikaciaData Implements IPanelStlpce.Aplikaciadata
    Public Property DataTypeCollection As Type Implements IPanelStlpce.DataTypeCollection
    Public Property StlpcePostFix As String Implements IPanelStlpce.StlpcePostFix
    Public Property Oid As String Implements IPanelStlpce.Oid
End Class
