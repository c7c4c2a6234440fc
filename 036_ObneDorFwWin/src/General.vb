''' <summary>
''' The application data in effect (the last one created, AplikaciaBase.AplikaciaData), as the PAM about
''' box reads its global settings.
''' </summary>
Public NotInheritable Class General
    Public Shared ReadOnly Property AplikaciaData As Data.AplikaciaData
        Get
            Return CType(AplikaciaBase.AplikaciaData, Data.AplikaciaData)
        End Get
    End Property
End Class
