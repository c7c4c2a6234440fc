''' <summary>
''' The application kinds under their older name, as eAplikaciaTyp values (the two are compared).
''' _INY ("another") is a window of no application of its own: no year/period is kept for it.
''' </summary>
Public Enum enApplikacia
    _INY = eAplikaciaTyp.None
End Enum
