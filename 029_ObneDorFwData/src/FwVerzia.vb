''' <summary> Version of the data framework (this assembly), written to the conversion log. </summary>
Public Module FwVerzia
    Public Function ObnedorFwVerzia() As String
        Return GetType(AplikaciaData).Assembly.GetName().Version.ToString()
    End Function
End Module
