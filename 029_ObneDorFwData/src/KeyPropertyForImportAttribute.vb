''' <summary>
''' Written from its callers: KeyPropertyForImport under its name with the Attribute suffix. It is a
''' KeyPropertyForImport, so the import finds its key members the same way.
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class KeyPropertyForImportAttribute
    Inherits KeyPropertyForImport

    Sub New(ParamArray pProperties() As String)
        MyBase.New(pProperties)
    End Sub
End Class
