' Creates SEPA payment XML through the base class unchanged and decides, from the order's
' home-banking type, whether output goes to a named report or to a bulk PDF form filled from a
' data file.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_5200
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' The order's own type drives the choice and ltypHB is not used; the bulk variant allows four
    ''' records per page.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)
        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B5200_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikazNaUhradu_5200"
            Case eTypyHomeBank.B5200_02P
                Me.InyTypReportu = 1
                Me.PDFFileName = "OTPHromadnyPdf.pdf "
                Me.FDFFileName = "OTPHromadnyPdf_data"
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
