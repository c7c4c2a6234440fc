' Holds one tPamKmen, tPamKmenParametre and tPamPracovnyPomer record together as a single value.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Structure StatZoznam
    Public Kmen As tPamKmen
    Public KmenParametre As tPamKmenParametre
    Public PracPomer As tPamPracovnyPomer
End Structure

End Namespace
