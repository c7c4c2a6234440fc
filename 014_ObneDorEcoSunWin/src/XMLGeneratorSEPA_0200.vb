' Builds SEPA payment XML entirely through the base generator, with two changes: the
' structured-address flag is fixed to True, and the order's home-banking type selects either a
' named single report or a bulk PDF form.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_0200
    Inherits XMLGeneratorSEPA_ver001_001_03

    ''' <summary>
    ''' Constant True for every order this generator builds, replacing the base class's value.
    ''' </summary>
    Protected Overrides ReadOnly Property PouzitStrukturovanuAdresu As Boolean
        Get
            Return True
        End Get
    End Property


    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' The type is read from oPrikazHB, not from ltypHB. Any other type id keeps the report fields
    ''' it already had.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)
        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B0200_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikazNaUhradu_0200"
            Case eTypyHomeBank.B0200_02P
                Me.InyTypReportu = 1
                Me.PDFFileName = "VUBHromadnyPdf.pdf "
                Me.FDFFileName = "VUBHromadnyPdf_data"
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
