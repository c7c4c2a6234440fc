' Written from its caller (014 parGlobalne.AutoStartHesloReg opens HKCU\Software\ObneDor\EcoSun for writing right
' after this call and uses the key without a check): makes sure the program's registry key exists, as
' Systemove.InitRegistryObneDor does for HKCU\Software\ObneDor.
Partial Public Class EcoSunGlobal

    ''' <summary> Vytvorí kľúč HKCU\Software\ObneDor\EcoSun, ak ešte neexistuje. </summary>
    Public Shared Sub InitRegistryEcoSun()
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(STR_RegistrySoftwareObneDorEcoSun).Dispose()
    End Sub

End Class
