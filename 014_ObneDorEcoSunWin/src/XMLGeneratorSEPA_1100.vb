' Generates SEPA payment XML with base behaviour unchanged; its one addition chooses output by the
' order's home-banking type: a named report for one type, a bulk PDF form for the other.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_1100
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' Type ids other than the two listed fall through the Select, so earlier report settings stay
    ''' as they were.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)
        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B1100_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikazNaUhradu_1100"
            Case eTypyHomeBank.B1100_02P
                Me.InyTypReportu = 1
                Me.PDFFileName = "TATRHromadnyPdf.pdf "
                Me.FDFFileName = "TATRHromadnyPdf_data"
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
