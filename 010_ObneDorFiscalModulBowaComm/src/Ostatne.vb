Imports System.IO

' Written from its callers (FM.2.vb UlozPoslednyDokladNaDisk, FM.4.vb): the driver's file and rounding helpers.
Friend Module Ostatne

    ''' <summary>Writes (or appends) the text to the file in the printer's code page 1250, creating its folder.</summary>
    Friend Function StrToFile(ByVal Text As String, ByVal Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
        Try
            Dim s As New FileInfo(Subor)
            If Not s.Directory.Exists Then s.Directory.Create()
            Using sw As New StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding(1250))
                sw.Write(Text)
            End Using
            Return True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>Rounds half away from zero (the printer's totals are compared rounded to cents).</summary>
    Friend Function Round(ByVal Cislo As Double, ByVal DesatinneMiesta As Integer) As Double
        Return Math.Round(Convert.ToDecimal(Cislo), DesatinneMiesta, MidpointRounding.AwayFromZero)
    End Function
End Module
