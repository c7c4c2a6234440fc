Imports ObneDor.Fw.Data

' Written from its caller (DatoveFunkcieEcosun.ImportCiselnikovEcosun, agenda-wide block, before the user code lists) and the
' same step of the other products' imports: 008 DatoveFunkcieEsc.ImportCiselnikovEsc and 043 DatoveFunkciePAM.ImportCiselnikovStatistikaPam
' load the global (state statistical office) code lists through StatistickeCiselnikyXML.ImportCiselnikovStatistika(lAplikaciaData, lkonverzie).
Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' Imports the global statistical code lists (SK NACE, ownership kinds, product markets, foreign languages); each list
    ''' only when its data file exists, as StatistickeCiselnikyXML does.
    ''' </summary>
    Public Shared Sub ImportGlobalnychCiselnikov(ByVal lAplikaciaData As AplikaciaData, ByVal lkonverzie As Konverzie)
        Using lUnitOfWork As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lSK_STCxml As New StatistickeCiselnikyXML(New System.Xml.XmlDocument, lUnitOfWork)
            lSK_STCxml.ImportCiselnikovStatistika(lAplikaciaData, lkonverzie)
        End Using
    End Sub

End Class
