' Keeps the base class's SEPA XML generation as is; its own code only chooses, by the order's
' home-banking type, a named report or a bulk PDF form and its data file.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_8330
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' The order's type decides, not ltypHB. Other types keep prior settings, and the bulk form
    ''' fits four records per page.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)
        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B8330_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikazNaUhradu_8330"
            Case eTypyHomeBank.B8330_02P
                Me.InyTypReportu = 1
                Me.PDFFileName = "FioHromadnyPdf.pdf "
                Me.FDFFileName = "FioHromadnyPdf_data"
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
