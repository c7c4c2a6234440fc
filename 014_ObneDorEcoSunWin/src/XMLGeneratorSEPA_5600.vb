' Uses the base generator for all SEPA XML and sets only a report name when the order has the
' single recognised home-banking type.
Imports ObneDor.EcoSun.Data

Public Class XMLGeneratorSEPA_5600
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    ''' <summary>
    ''' Only one case exists, so no bulk PDF form is configured here. Other types leave the report
    ''' fields untouched.
    ''' </summary>
    Public Overrides Sub VyberReport(ByVal ltypHB As ObneDor.EcoSun.Data.tCisHomeBank)
        Select Case Me.oPrikazHB.otypHB.XTypFRX.IdTypeHB
            Case eTypyHomeBank.B5600_01P
                Me.InyTypReportu = 0
                Me.oreportName = "PrikazNaUhradu_5600"
        End Select
    End Sub


    Public Overrides Sub VytvorHlavickuXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorHlavickuXML(lXml)
    End Sub

    Public Overrides Sub VytvorPolozkyXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorPolozkyXML(lXml)
    End Sub


End Class
