' Leaves SEPA XML creation to the base generator and adds only report selection, mapping the
' order's home-banking type to either a named report or a bulk PDF form with a data file.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_7500
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' Decides from oPrikazHB rather than ltypHB. Unmatched type ids change nothing, and the bulk
    ''' form holds four records per page.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)
        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B7500_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikazNaUhradu_7500"
            Case eTypyHomeBank.B7500_02P
                Me.InyTypReportu = 1
                Me.PDFFileName = "CSOBHromadnyPdf.pdf "
                Me.FDFFileName = "CSOBHromadnyPdf_data"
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
