' Defines demo-version descriptors, one class per application module, each giving a module type, a
' web page address and a mailto link for ordering a presentation. DemoBase holds the three public
' fields with empty or -1 defaults. Every subclass constructor fills all three, so callers can
' read them right after construction. Two subclasses take a caller string that is added to the end
' of the mail body.
Imports ObneDor.Fw.Base

Public Class DemoBase
    ''' <summary>
    ''' Holds -1 until a subclass constructor assigns an eAplikaciaTyp member; DemoLicencia and
    ''' DemoViac assign NONE.
    ''' </summary>
    Public Typ As eAplikaciaTyp = -1
    Public Web As String = String.Empty
    ''' <summary>
    ''' Holds a complete mailto link, with subject and body query parts, not only an address.
    ''' </summary>
    Public Mailto As String = String.Empty
End Class
''' <summary>Demo verzia pre modul CRM</summary>
Public Class DemoCrm
    Inherits DemoBase
    ''' <summary>
    ''' Sets the module type and page, then passes the link text together with a numeric key to
    ''' MLString.ml_string.
    ''' </summary>
    Sub New()
        Typ = eAplikaciaTyp.CRM
        Web = "http://www.vendor.example/software_crm.asp"
        Mailto = MLString.ml_string(2188, "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.CRM&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun modul CRM.")
    End Sub
End Class

''' <summary>Demo verzia pre modul PRO</summary>
Public Class DemoPro
    Inherits DemoBase
    Sub New()
        Typ = eAplikaciaTyp.PRO
        Web = "http://www.vendor.example/software_crm.asp"
        Mailto = MLString.ml_string(6501, "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.PRO&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun modul PRO.")
    End Sub
End Class

''' <summary>Demo verzia pre modul VTZ</summary>
Public Class DemoVtz
    Inherits DemoBase
    Sub New()
        Typ = eAplikaciaTyp.VTZ
        Web = "http://www.vendor.example/software_vtz.asp"
        Mailto = MLString.ml_string(2189, "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.VTZ&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun modul VTZ.")
    End Sub
End Class

''' <summary>Demo verzia pre modul PAM</summary>
Public Class DemoPam
    Inherits DemoBase
    Sub New()
        Typ = eAplikaciaTyp.PAM
        Web = "http://www.vendor.example/software_Pam.asp"
        Mailto = MLString.ml_string(3132, "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.PAM&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun modul PAM.")
    End Sub
End Class

''' <summary>Demo verzia pre modul BI</summary>
Public Class DemoBI
    Inherits DemoBase
    Sub New()
        Typ = eAplikaciaTyp.BI
        Web = "http://www.vendor.example/software_BI.asp"
        ' Here the literal is assigned directly rather than through MLString.ml_string.
        Mailto = "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.BI&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun modul BI."
    End Sub
End Class

''' <summary>Demo verzia pre modul ESC</summary>
Public Class DemoESC
    Inherits DemoBase
    Sub New()
        Typ = eAplikaciaTyp.ESC
        Web = "http://www.vendor.example/software_Esc.asp"
        Mailto = MLString.ml_string(3133, "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.ESC&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun modul ESC.")
    End Sub
End Class

''' <summary>Demo licensia </summary>
Public Class DemoLicencia
    Inherits DemoBase
    ''' <summary>
    ''' lparam is joined straight after the last word of the body before the whole string goes to
    ''' MLString.ml_string, so any separating space must come from lparam itself.
    ''' </summary>
    Sub New(lparam As String)
        Typ = eAplikaciaTyp.NONE
        Web = "http://www.vendor.example"
        Mailto = MLString.ml_string(2189, "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.EcoSun&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun pre" & lparam)
    End Sub
End Class

''' <summary>Ostatne Demo verzie</summary>
Public Class DemoViac
    Inherits DemoBase
    ''' <summary>
    ''' Built exactly like DemoLicencia; the two classes differ only in their type.
    ''' </summary>
    Sub New(lparam As String)
        Typ = eAplikaciaTyp.NONE
        Web = "http://www.vendor.example"
        Mailto = MLString.ml_string(2189, "mailto:sales@vendor.example?subject=Objednávka prezentácie ObneDor.EcoSun&body=Objednávam si u vás bezplatnú prezentáciu programu ObneDor.EcoSun pre" & lparam)
    End Sub
End Class
