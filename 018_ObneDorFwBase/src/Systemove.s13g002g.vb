' g002g: written from its caller (002 uPanelGridVe's GLS label print for the Baz customer: the document's "GLS printed"
' flag takes the result, where the plain branch sets it as soon as Spust has started the program).
Partial Public Module Systemove
    ''' <summary>
    ''' Runs the program with the arguments (joined by a space) in the given window style, waits for it to end and returns
    ''' whether it went through: False when it cannot be started or ends with a non-zero exit code.
    ''' </summary>
    Public Function SpustAVratCiPreslo(ByVal pSubor As String, ByVal pStyl As ProcessWindowStyle, ByVal ParamArray pArgumenty As String()) As Boolean
        Try
            Return Spust(pSubor, pStyl, True, False, pArgumenty) = 0
        Catch ex As Exception When TypeOf ex Is System.ComponentModel.Win32Exception OrElse TypeOf ex Is IO.FileNotFoundException OrElse
                                   TypeOf ex Is InvalidOperationException
            Return False
        End Try
    End Function
End Module
