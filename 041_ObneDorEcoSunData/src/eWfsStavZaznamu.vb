Imports ObneDor.Fw.Data

''' <summary>
''' Prebieha is 5 here but 0 in eWfsStav; value 4 is unused.
''' </summary>
Public Enum eWfsStavZaznamu
    <DescriptionEN("None")> Žiadny = 0
    <DescriptionEN("Approved")> Schválené = 1
    <DescriptionEN("Rejected")> Zamietnuté = 2
    <DescriptionEN("Held")> Pozdržané = 3
    <DescriptionEN("In progress")> Prebieha = 5
    ' Names WfsHelper uses: not sent to approval yet / sent to approval.
    Nastaveny = Žiadny
    PosleNaSchvalenie = Prebieha
    ' 003 GridPamZiadanka's name: approved.
    Schvaleny = Schválené
End Enum
