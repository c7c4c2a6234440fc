Option Strict On

''' <summary>
''' Druh položky v krabici
''' </summary>
Public Enum BjKrabiceTypRiadku
    ''' <summary>
    ''' standartné
    ''' </summary>
    Balenie

    ''' <summary>
    ''' v krabici je výrobok
    ''' </summary>
    Vyrobok

    ''' <summary>
    ''' do krabice vstupuje položka stroja a nikdy nevystupuje
    ''' </summary>
    Stroj

    ''' <summary>
    ''' vstupuje položka oddelenia a nikdy nevystupuje
    ''' </summary>
    Oddelenie

    ''' <summary>
    ''' riadok splnenej krabice, riadok nesprávneho skenu (ucBjScanGrid ich farbí)
    ''' </summary>
    SplnenaKrabica = 4
    NespravnyScan = 5
End Enum
