''' <summary>
''' The administrator kinds of AplikaciaData.IsAdmin that may use the system functions whatever
''' their own rights say: an administrator user and the system administrator (Správca).
''' </summary>
Public Enum eTypOpravneniaAdministrator
    UserAdmin = eIsAdmin.Administrátor
    SytemAdmin = eIsAdmin.Správca
End Enum
