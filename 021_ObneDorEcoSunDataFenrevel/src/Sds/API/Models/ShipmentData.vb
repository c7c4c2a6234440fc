' Carries one shipment record as plain public auto-properties, with no logic, validation or
' defaults of its own. Four groups of party fields, prefixed Snd, Rec, Pay and Cov, share one
' layout: ID, names, address parts, note, contact and company identifiers. Only the Snd and Rec
' groups add a pickup time window. Nested summary, special-parameter and address objects hang off
' the end.
Namespace Sds.API.Models
Public Class ShipmentData
    Public Property ShipmentNum As String
    Public Property CustOrderNum As String
    ''' <summary>
    ''' Being nullable, this stays Nothing when no value is set, which is distinct from an explicit
    ''' 0.
    ''' </summary>
    Public Property ShipmentType As Integer?
    Public Property Inco As String
    Public Property IncoDescription As String
    Public Property SndID As String
    Public Property SndName As String
    Public Property SndName2 As String
    Public Property SndCountry As String
    Public Property SndCity As String
    Public Property SndRegion As String
    Public Property SndStreet As String
    Public Property SndNumOri As String
    Public Property SndNumDesc As String
    Public Property SndPostCode As String
    ''' <summary>
    ''' From and To are nullable and independent: either may be Nothing, and nothing here checks
    ''' that From precedes To.
    ''' </summary>
    Public Property SndPickupFrom As Date?
    Public Property SndPickupTo As Date?
    Public Property SndNote As String
    Public Property SndContactFirstname As String
    Public Property SndContactSurname As String
    Public Property SndContactTel As String
    Public Property SndContactEmail As String
    Public Property SndCompanyId As String
    Public Property SndCompanyVat As String

    ''' <summary>
    ''' The Rec group matches the Snd group property for property, including its own pickup window.
    ''' </summary>
    Public Property RecID As String
    Public Property RecName As String
    Public Property RecName2 As String
    Public Property RecCountry As String
    Public Property RecCity As String
    Public Property RecRegion As String
    Public Property RecStreet As String
    Public Property RecNumOri As String
    Public Property RecNumDesc As String
    Public Property RecPostCode As String
    Public Property RecPickupFrom As Date?
    Public Property RecPickupTo As Date?
    Public Property RecNote As String
    Public Property RecContactFirstname As String
    Public Property RecContactSurname As String
    Public Property RecContactTel As String
    Public Property RecContactEmail As String
    Public Property RecCompanyId As String
    Public Property RecCompanyVat As String

    ''' <summary>
    ''' The Pay group has the same layout as Snd and Rec minus the PickupFrom and PickupTo pair.
    ''' </summary>
    Public Property PayID As String
    Public Property PayName As String
    Public Property PayName2 As String
    Public Property PayCountry As String
    Public Property PayCity As String
    Public Property PayRegion As String
    Public Property PayStreet As String
    Public Property PayNumOri As String
    Public Property PayNumDesc As String
    Public Property PayPostCode As String
    Public Property PayNote As String
    Public Property PayContactFirstname As String
    Public Property PayContactSurname As String
    Public Property PayContactTel As String
    Public Property PayContactEmail As String
    Public Property PayCompanyId As String
    Public Property PayCompanyVat As String

    ''' <summary>
    ''' The Cov group mirrors the Pay group exactly, also without a pickup window.
    ''' </summary>
    Public Property CovID As String
    Public Property CovName As String
    Public Property CovName2 As String
    Public Property CovCountry As String
    Public Property CovCity As String
    Public Property CovRegion As String
    Public Property CovStreet As String
    Public Property CovNumOri As String
    Public Property CovNumDesc As String
    Public Property CovPostCode As String
    Public Property CovNote As String
    Public Property CovContactFirstname As String
    Public Property CovContactSurname As String
    Public Property CovContactTel As String
    Public Property CovContactEmail As String
    Public Property CovCompanyId As String
    Public Property CovCompanyVat As String
    ''' <summary>
    ''' These reference properties start as Nothing until assigned, so readers must check them
    ''' before accessing members.
    ''' </summary>
    Public Property ShipmentSummary As ShipmentSummaryData
    Public Property SpecialParameters As SpecialParametersData
    ''' <summary>
    ''' The array is Nothing by default, which is a separate state from an empty array of length 0.
    ''' </summary>
    Public Property ShipmentAddresses As ShipmentAddressData()
End Class
End Namespace
