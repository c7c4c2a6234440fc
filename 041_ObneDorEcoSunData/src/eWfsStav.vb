Imports ObneDor.Fw.Data

Public Enum eWfsStav
    ''' <summary>
    ''' Not started is -1, so a zero default reads as in progress, not as not started.
    ''' </summary>
    <DescriptionEN("Not started")> Nezahájené = -1
    <DescriptionEN("In progress")> Prebieha = 0
    <DescriptionEN("Approved")> Schválené = 1
    <DescriptionEN("Rejected")> Zamietnuté = 2
    <DescriptionEN("Held")> Pozdržané = 3
    <DescriptionEN("Completed")> Ukončené = 4
    ' A name other files use for the member above.
    Neuspech = Zamietnuté
    ' Set up, approval not started (GridWfsPrijate lists the verified ones in this state).
    Nastaveny = Nezahájené
    ' r5c: names GridWfsPrebiehajuce and TBGScanWatcher (014) use
    Nespusteny = Nezahájené
    Zablokovany = Pozdržané
    Uzatvoreny = Ukončené
    Anulovany = 5
    ' Names another version of the program uses (014 r5f callers).
    Schvaluje = Prebieha
    PripravenyNaSchvalenie = 6
End Enum
