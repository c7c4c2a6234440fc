''' <summary>
''' Sets XPO's SQL trace level through ConnectionProviderSql's shared xpoSwitch; only the shared
''' method is meant to be used.
''' </summary>
Friend MustInherit Class TraceWrapper
    Inherits DevExpress.Xpo.DB.ConnectionProviderSql

    Private Sub New()
        MyBase.New(Nothing, DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists)
        ' Every construction attempt throws, so no instance of this class ever exists.
        Throw New Exception

    End Sub

    Public Shared Sub SetXpoTraceLavel(level As TraceLevel)
        DevExpress.Xpo.DB.ConnectionProviderSql.xpoSwitch.Level = level
    End Sub

End Class
