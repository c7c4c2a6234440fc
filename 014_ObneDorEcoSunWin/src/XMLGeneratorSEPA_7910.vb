''' <summary>
''' Pass-through subclass of the base SEPA generator: both XML overrides and the constructor only
''' invoke the base members.
''' </summary>
Public Class XMLGeneratorSEPA_7910
    Inherits XMLGeneratorSEPA_ver001_001_03

    Public Sub New(ByVal lPrikazHB As PrikazHB)
        MyBase.New(lPrikazHB)
    End Sub

    Public Overrides Sub VytvorHlavickuXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorHlavickuXML(lXml)
    End Sub

    Public Overrides Sub VytvorPolozkyXML(ByVal lXml As ObneDor.Fw.Win.XMLHelper)
        MyBase.VytvorPolozkyXML(lXml)
    End Sub
End Class
