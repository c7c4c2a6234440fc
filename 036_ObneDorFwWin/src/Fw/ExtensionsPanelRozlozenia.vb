Imports System.Runtime.CompilerServices

''' <summary>
''' What the layout managers read from any panel with a saved layout: each panel kind (grid, pivot, report,
''' map, calendar, ...) has these properties itself; they are reached here by name, as the panels share
''' no base class.
''' </summary>
Public Module ExtensionsPanelRozlozenia

    ''' <summary>The data environment the panel works in.</summary>
    <Extension>
    Public Function oAplikaciaData(ByVal panel As IPanelRozlozenia) As AplikaciaData
        Return CType(CallByName(panel, "oAplikaciaData", CallType.Get), AplikaciaData)
    End Function

    ''' <summary>The form that holds the panel.</summary>
    <Extension>
    Public Function lparenform(ByVal panel As IPanelRozlozenia) As Form
        Return CType(CallByName(panel, "lparenform", CallType.Get), Form)
    End Function

    ''' <summary>The panel's name as its layout files are named.</summary>
    <Extension>
    Public Function lpanelName(ByVal panel As IPanelRozlozenia) As String
        Return CStr(CallByName(panel, "lpanelName", CallType.Get))
    End Function
End Module
