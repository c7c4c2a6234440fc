''' <summary>
''' Holds a company record (identifiers, address, dates, legal form, main economic activity,
''' statutory persons and a linked id and URL) and a check class that looks a company up through a
''' SlovenskoDigital client. The check class reduces that record to the FinstatKontrolaVysledok
''' result used by its FinstatSdKontrola base. Sd is assigned only in Inicializacia, so
''' GetCompanyDetails needs that method to have run first.
''' </summary>
Public Class CorporateBody
    Public Property Id As Integer
    Public Property Cin As String
    Public Property Tin As Long?
    Public Property Vatin As String
    Public Property Name As String
    Public Property Formatted_Address As String
    Public Property Street As String
    Public Property Reg_Number As Integer?
    Public Property Building_Number As String
    Public Property Street_Number As String
    Public Property Formatted_Street As String
    Public Property Postal_Code As String
    Public Property Municipality As String
    Public Property Country As String
    Public Property Established_On As Date?
    Public Property Terminated_On As Date?
    Public Property Vatin_Paragraph As String
    Public Property Registration_Office As String
    Public Property Registration_Number As String
    Public Property Updated_At As Date?
    Public Property Legal_Form As String
    Public Property Main_Economic_Activity As MainEconomicActivity
    Public Property Statutory As List(Of Statutory)
    Public Property Datahub_Corporate_Body As DatahubCorporateBody
End Class

Public Class MainEconomicActivity
    Public Property Code As String
    Public Property Name As String
End Class

Public Class Statutory
    Public Property Type As String
    Public Property First_Name As String
    Public Property Last_Name As String
    Public Property Prefixes As String
    Public Property Postfixes As String
    Public Property Formatted_Name As String
    Public Property Street As String
    Public Property Reg_Number As Integer?
    Public Property Building_Number As String
    Public Property Postal_Code As String
    Public Property Municipality As String
    Public Property Country As String
End Class

Public Class DatahubCorporateBody
    Public Property Id As Integer
    Public Property Url As String
End Class

Public Class SlovenskoDigitalKontrolaBase
    Inherits FinstatSdKontrola

    ''' <summary>
    ''' Stays Nothing until Inicializacia assigns it; GetCompanyDetails dereferences it without a
    ''' check.
    ''' </summary>
    Protected Sd As SlovenskoDigital
    Public Sub New(ByVal ADE As AplikaciaDataEcosun)
        MyBase.New(ADE)
    End Sub

    ''' <summary>
    ''' Always reports success and sets OK, whether or not the new client can reach anything.
    ''' </summary>
    Protected Overrides Function Inicializacia(ByVal ADE As AplikaciaDataEcosun) As Boolean
        Sd = New SlovenskoDigital(ADE)
        OK = True
        Inicializacia = True
    End Function

    Public Overrides Function GetCompanyDetails(ByVal ICO As String) As FinstatKontrolaVysledok
        ' Only Item1 of the returned tuple is used; any other items are discarded.
        Dim subjekt = Sd.GetCompanyDetails(ICO).Item1
        ' Callers must handle Nothing, which here means no subject was found for the ICO.
        If (subjekt Is Nothing) Then Return Nothing
        Dim out As New FinstatKontrolaVysledok
        ' Only three values are copied, Cin to ICO and Vatin to ICDPH. Every other member of the
        ' result keeps its default.
        With out
            .ICO = subjekt.Cin
            .ICDPH = subjekt.Vatin
            .Name = subjekt.Name
        End With
        Return out
    End Function

End Class
