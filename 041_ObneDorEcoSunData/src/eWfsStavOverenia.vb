Imports ObneDor.Fw.Data

Public Enum eWfsStavOverenia
    ''' <summary>
    ''' Not started is -1, so a zero default reads as in progress.
    ''' </summary>
    <DescriptionEN("Not started")> Nezahájené = -1
    <DescriptionEN("In progress")> Prebieha = 0
    <DescriptionEN("Verified")> Overené = 1
    <DescriptionEN("Rejected")> Zamietnuté = 2
    ''' <summary>Handed over to the approval steps of its definition.</summary>
    <DescriptionEN("Approval")> Schvalovanie = 3
    ' Names other files use for the members above.
    NaOverenie = Prebieha
    Overeny = Overené
    Zamietnuty = Zamietnuté
    ' Not verified yet (WfsHelper: a new supplier organisation's workflow).
    Neoverena = Nezahájené
    ' r5c: names GridWfsPrebiehajuce and TBGScanWatcher (014) use
    Neoverovany = Nezahájené
    PripravenyNaDalsieSpracovanie = 4
    ' Names another version of the program uses (014 r5f callers).
    PripravenyNaSchvalenie = Schvalovanie
End Enum
