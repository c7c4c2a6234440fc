Imports ObneDor.Fw.Data

Public Enum eWfsStavOverenia
    ''' <summary>
    ''' Not started is -1, so a zero default reads as in progress.
    ''' </summary>
    <DescriptionEN("Not started")> Nezahájené = -1
    <DescriptionEN("In progress")> Prebieha = 0
    <DescriptionEN("Verified")> Overené = 1
    <DescriptionEN("Rejected")> Zamietnuté = 2
End Enum
