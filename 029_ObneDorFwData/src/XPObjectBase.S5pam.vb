' Written from its callers (041 tPamMzdyVypocet.19.vb: XPObjectBase.Fields.OidFieldName): the name of
' the key property, as the FieldsClass of the payroll classes name their properties (XxxFieldName).

Partial Public Class XPObjectBase

    Partial Public Class FieldsClass
        Public Const OidFieldName As String = "Oid"
    End Class

End Class
