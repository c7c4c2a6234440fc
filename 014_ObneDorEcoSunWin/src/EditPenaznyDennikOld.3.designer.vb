Partial Class EditPenaznyDennikOld
    Inherits EditPenaznyDennikBaseOld
#Region "Windows Form Designer generated code"

#End Region

End Class
