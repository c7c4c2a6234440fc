Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class ExportToXmlDPH_KV_old

    ''' <summary>
    ''' s16 g012i: the progress window the old copy reports to (GetFW, in no part). It is the program's progress
    ''' (036 AplikaciaWin.AktualizujProgress), as the current export (ExportToXmlDPH_KV) and this copy's .7 call it:
    ''' a call with the count and no value starts it (-1), a value steps it, -3 closes it.
    ''' </summary>
    Private Function GetFW() As PriebehFW
        Return New PriebehFW()
    End Function

    Private Class PriebehFW
        Public Sub AktualizujProgress(info1 As String, info2 As String, info3 As String, Optional infoValue As Integer = -1, Optional Cancel As Boolean = False)
            AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, False)
        End Sub
    End Class

End Class
End Namespace
