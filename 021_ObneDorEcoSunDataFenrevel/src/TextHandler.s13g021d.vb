' s13g021d: WebObchodShoptet (SpracujExportStavuObjPoZmeneStavuNaDoklade) names this type for a lambda that takes one
' log line; no part holds it.
''' <summary>A handler that takes one value, e.g. one line of text for the log.</summary>
Public Delegate Sub TextHandler(Of T)(value As T)
