''' <summary>
''' Produces SEPA XML for this bank type exactly as XMLGeneratorSEPA_ver001_001_03 does: the
''' constructor and both XML builder overrides simply forward to the base class.
''' </summary>
Public Class XMLGeneratorSEPA_8050
    Inherits XMLGeneratorSEPA_ver001_001_03

#Region "KONSTRUKTOR"

    Sub New(lPrikazHB As PrikazHB)

        MyBase.New(lPrikazHB)

    End Sub
#End Region


    Public Overrides Sub VytvorHlavickuXML(lXml As ObneDor.Fw.Win.XMLHelper)

        MyBase.VytvorHlavickuXML(lXml)

    End Sub

    Public Overrides Sub VytvorPolozkyXML(lXml As ObneDor.Fw.Win.XMLHelper)

        MyBase.VytvorPolozkyXML(lXml)

    End Sub
End Class
