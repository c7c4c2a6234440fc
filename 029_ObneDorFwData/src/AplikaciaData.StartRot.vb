Partial Public Class AplikaciaData
    ''' <summary>
    ''' The key ("year;period;application type") of the workspace the program started in, the same form
    ''' the workspaces' dictionary (ROTDict.ROT) is keyed by.
    ''' </summary>
    Public ReadOnly Property StartRot As String
        Get
            Return String.Format("{0};{1};{2}", ROT?.AppRok?.Rok, ROT?.Obdobie, CInt(If(ROT?.Aplikacia, SpolocneAppBase.Typ)))
        End Get
    End Property
End Class
