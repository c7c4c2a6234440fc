' Shredding state: not shredded (0), shredded (1), or waiting for shredding (2).
Imports ObneDor.Fw.Data

Public Enum eSkartacia

    <DescriptionEN("Not shredded")>
    Neskartované = 0

    <DescriptionEN("Shredded")>
    Skartované = 1

    <DescriptionEN("Waiting for shredding")>
    ČakajuceNaSkartovanie = 2
End Enum
