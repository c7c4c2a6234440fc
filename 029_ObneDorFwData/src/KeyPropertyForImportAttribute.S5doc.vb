''' <summary>
''' Written from its callers (041 tPredkontaciaJU, tPrevadzka write the attribute with its Attribute suffix):
''' the same key-properties attribute as KeyPropertyForImport, found wherever KeyPropertyForImport is looked up.
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class KeyPropertyForImportAttribute
    Inherits KeyPropertyForImport

    Sub New(ParamArray pProperties() As String)
        MyBase.New(pProperties)
    End Sub
End Class
