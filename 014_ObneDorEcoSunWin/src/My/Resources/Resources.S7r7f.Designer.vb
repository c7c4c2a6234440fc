' String resources of 014's My.Resources that RALRAREXExportReportSpravcuHTML (headers of the report's
' sections of pictures and of attachments) names; values in My/Resources/Resources.resx.
Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Pro_HeaderObrazky() As String
            Get
                Return ResourceManager.GetString("Pro_HeaderObrazky", resourceCulture)
            End Get
        End Property

        Public ReadOnly Property Pro_HeaderPrilohy() As String
            Get
                Return ResourceManager.GetString("Pro_HeaderPrilohy", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
