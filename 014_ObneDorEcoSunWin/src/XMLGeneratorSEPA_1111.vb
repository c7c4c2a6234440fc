' Builds SEPA payment XML through the base generator and then adds a ChrgBr charge-bearer element
' to the payment block and to each transaction. The order's home-banking type also picks a named
' report or a bulk PDF form.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_1111
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)
        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B1111_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikUhr_1111"
            Case eTypyHomeBank.B1111_02P
                Me.InyTypReportu = 1
                Me.PDFFileName = "UNCRHromadnyPdf.pdf "
                Me.FDFFileName = "UNCRHromadnyPdf_data"
                Me.nMaxPocetZaznamovNaStranu = 4
        End Select
    End Sub

    Public Overrides Sub VytvorHlavickuXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorHlavickuXML(lXml)
    End Sub

    ''' <summary>
    ''' Runs the base first and then writes extra elements into the XML it produced.
    ''' </summary>
    Public Overrides Sub VytvorPolozkyXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorPolozkyXML(lXml)
        Dim lPolozky As ObneDor.Fw.Data.XPCollectionSun
        Dim i As Integer = 0

        If KumulovatPolozky = False Then
            lPolozky = Me.oPrikazHB.oPrikazHlavicka.Polozky
        Else
            lPolozky = Me.oPrikazHB.oPrikazHlavicka.PolozkyKumulovane
        End If

        ' Written while i is still 0, so only the first PmtInf match gets this ChrgBr.
        lXml.SetElementValueByParentPath("//PmtInf", "PmtInf", i, 0, "ChrgBr", GeneratorHomeBankingBase.DajSlevAleboShar(Me.ADE))
        For Each lPolozka As tPrikazPolozka In lPolozky
            Me.oPolozka = lPolozka
            ' i pairs each item with the CdtTrfTxInf occurrence of the same position: three items
            ' write occurrences 0, 1 and 2. An empty list writes none, and only the PmtInf value
            ' remains.
            lXml.SetElementValueByParentPath("//PmtInf/CdtTrfTxInf", "CdtTrfTxInf", i, 0, "ChrgBr", GeneratorHomeBankingBase.DajSlevAleboShar(Me.ADE))
            i = i + 1
        Next
    End Sub
End Class
