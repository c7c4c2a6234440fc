Imports System.Runtime.CompilerServices

''' <summary>
''' The column helpers read the data environment of the panel whose columns they set up (grid, pivot,
''' virtual panel); each has it as its own property.
''' </summary>
Public Module ExtensionsPanelStlpce
    <Extension>
    Public Function Aplikaciadata(ByVal panel As IPanelStlpce) As AplikaciaData
        ' Grid panels name it oAplikaciaData, the virtual panel Aplikaciadata.
        Dim p = panel.GetType().GetProperty("oAplikaciaData")
        If p IsNot Nothing Then Return CType(p.GetValue(panel, Nothing), AplikaciaData)
        Dim f = panel.GetType().GetField("oAplikaciaData")
        If f IsNot Nothing Then Return CType(f.GetValue(panel), AplikaciaData)
        Return CType(CallByName(panel, "Aplikaciadata", CallType.Get), AplikaciaData)
    End Function
End Module
