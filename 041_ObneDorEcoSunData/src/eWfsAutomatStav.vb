' Automatic result: approved 1, rejected -1; 0 has no name.
Imports ObneDor.Fw.Data

Public Enum eWfsAutomatStav
    <DescriptionEN("Approved")> Schválené = 1
    <DescriptionEN("Rejected")> Zamietnuté = -1
End Enum
