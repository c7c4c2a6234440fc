Namespace EcoSun.Win.Pam
''' <summary>
''' Column names of tZiadanka (absence requests) that GridPamZiadanka puts into its criteria text with String.Format:
''' each member's name is the property's name. In no part (written for s12 from its one caller).
''' </summary>
Public Enum eTablesPamZiadanka
    DatumOd
    DatumDo
    StavSchvalenia
End Enum
End Namespace
