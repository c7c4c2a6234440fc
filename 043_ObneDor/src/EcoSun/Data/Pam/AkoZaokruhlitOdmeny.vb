' Rounding precision choices, implicitly 0, 1, 2: whole number, tenths, hundredths.
Namespace EcoSun.Data.Pam

Public Enum AkoZaokruhlitOdmeny
    Celé_číslo
    Desatiny
    Stotiny
End Enum

End Namespace
