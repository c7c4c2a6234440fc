' Fixed (1) or indefinite (2) employment term; no member is 0.
Namespace EcoSun.Data.Pam
Public Enum EnumPracovnyPomerNaDobu
    Určitú = 1
    Neurčitú = 2
End Enum
End Namespace
