' Produces SEPA payment XML unchanged through the base generator; its only own logic maps the
' order's home-banking type to output settings, either a named report or a bulk PDF form with its
' data file.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_0900
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' Reads the type from oPrikazHB and ignores ltypHB. InyTypReportu 1 pages the bulk form at
    ''' four records per sheet.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)

        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B0900_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikazNaUhradu_0900"
            Case eTypyHomeBank.B0900_02P
                Me.InyTypReportu = 1
                Me.PDFFileName = "SLSPHromadnyPdf.pdf "
                Me.FDFFileName = "SLSPHromadnyPdf_data"
                Me.nMaxPocetZaznamovNaStranu = 4
        End Select
    End Sub

    Public Overrides Sub VytvorHlavickuXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorHlavickuXML(lXml)
    End Sub

    Public Overrides Sub VytvorPolozkyXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorPolozkyXML(lXml)
    End Sub
End Class
