' Pairs a tPamPracovnyPomerParametre record with a tPamMzdyVypocet record in one value.
Imports ObneDor.Fw.Data
Public Structure MzdyParPP
    Property ParametrePP As tPamPracovnyPomerParametre
    Property VypMzdy As tPamMzdyVypocet
End Structure
