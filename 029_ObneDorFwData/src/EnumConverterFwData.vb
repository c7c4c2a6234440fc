' Formats an extracted enum value by passing it through MLString.ml_string1.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Public Class EnumConverterFwData
    Inherits EnumConverterBase
    Public Overrides Sub FormatExtracted(value As String, ByRef lReturnString As String)
        lReturnString = MLString.ml_string1(value)
    End Sub
End Class
