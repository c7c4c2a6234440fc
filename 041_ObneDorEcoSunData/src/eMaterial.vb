' Material kinds 1 to 8. Komatex has no initializer, so it takes 4, after Plátno's 3.
Imports ObneDor.Fw.Data

Public Enum eMaterial
    <DescriptionEN("Paper")> [Papier] = 1
    [PVC] = 2
    <DescriptionEN("Canvas")> [Plátno] = 3
    <DescriptionEN("Comatex")> [Komatex]
    [Dibond] = 5
    <DescriptionEN("Textile")> [Textil] = 6
    [Banner] = 7
    <DescriptionEN("Other")> [Iné] = 8
End Enum
