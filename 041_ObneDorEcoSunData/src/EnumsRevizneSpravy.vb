''' <summary>
''' r5c: the names another version of the equipment import (014 ImportExcelVTZ) uses for a defect's
''' deadline kind and an inspection report's kind. tDruhNedostatku.TypTerminuOdstranenia and
''' tPrehliadka.TypReviznejSpravy store plain integers; the members that mean the same as
''' enumTypTerminuOdstranenia / EnumTypReviznejSpravy take their values.
''' </summary>
Public Enum enumTypTerminu
    Dni = enumTypTerminuOdstranenia.Dni
End Enum

''' <summary>Kind of an inspection report as the RENNOLOR imports name it; values after EnumTypReviznejSpravy's.</summary>
Public Enum TypReviznejSpravy
    ElektrickaPravidelna = 3
    Uradne = 4
End Enum

''' <summary>Kind of an inspection report by its letter: V = východisková (EnumTypReviznejSpravy.Východisková).</summary>
Public Enum enumTypRevSpravy
    V = EnumTypReviznejSpravy.Východisková
End Enum
