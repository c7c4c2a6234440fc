Imports System.IO

' Written from its caller (014 frmVyvojar.2 cmdPrava: can the program write into its folder).
Partial Public Module Subory

    ''' <summary>True when a file can be created (and removed again) in the folder pAdresar.</summary>
    Public Function AdresarMoznyZapis(ByVal pAdresar As String) As Boolean
        If String.IsNullOrEmpty(pAdresar) OrElse Not Directory.Exists(pAdresar) Then Return False
        Dim skusobny As String = Path.Combine(pAdresar, "~zapis_" & Guid.NewGuid().ToString("N") & ".tmp")
        Try
            File.WriteAllText(skusobny, "")
            File.Delete(skusobny)
            Return True
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return False
        End Try
    End Function

End Module
