Namespace EcoSun.Data.Pam
End Namespace
