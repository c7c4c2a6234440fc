' An approver's response: none is 0 and the default; approved, rejected and held are 1–3.
Imports ObneDor.Fw.Data

Public Enum eWfsReakcia
    <DescriptionEN("No response")> Nereagoval = 0
    <DescriptionEN("Approved")> Schválil = 1
    <DescriptionEN("Rejected")> Zamietol = 2
    <DescriptionEN("Held")> Pozdržal = 3
End Enum
