Imports ObneDor.Fw.Base

''' <summary>
''' Sluzi na tasku spusteny ked sa aplikacia spusti v testovacom rezime.
''' Je to ulava pre vyvojaru ktory si nemusi v Project Properties vzdy nastavit
''' aku aplikaciu chce spustit v debug mode. 
''' </summary>
Public Class SpustacieDefaultModuly

    ''' <summary>
    ''' Ak v priecinku je subor fenrevel.default a teda sme uvedenu aplikaciu spustili
    ''' v debug mode, tak tento subor zmaze a vrati TRUE.
    ''' </summary>
    ''' <param name="TypAplikacie"></param>
    ''' <returns></returns>
    Public Shared Function NacitajCiExistuje(ByRef TypAplikacie As eAplikaciaTyp) As Boolean
        ' Looks for marker files next to the executable to choose the module to start.
        Dim subor As IO.FileInfo
        ' -1 means no marker file was found.
        Dim Aplikacia As eAplikaciaTyp = -1

        ' FENREVEL Default =========================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "fenrevel.default"))
        ' A found marker is deleted, so it picks the module for one start only.
        If subor.Exists Then
            Subory.SuborVymaz(subor.FullName)
            Aplikacia = eAplikaciaTyp.ECS_A_FENREVEL
        End If

        ' PU Default =========================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "pu.default"))
        If subor.Exists Then
            Subory.SuborVymaz(subor.FullName)
            Aplikacia = eAplikaciaTyp.ECS_A_PertiniemniUtvary
        End If

        ' JU Default =========================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "ju.default"))
        If subor.Exists Then
            Subory.SuborVymaz(subor.FullName)
            Aplikacia = eAplikaciaTyp.ECS_A_ZavodneUtvary
        End If

        ' PAM Default =========================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "pam.default"))
        If subor.Exists Then
            Subory.SuborVymaz(subor.FullName)
            Aplikacia = eAplikaciaTyp.ECS_A_PAM
        End If

        ' ESW Default =========================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "esc.default"))
        If subor.Exists Then
            Subory.SuborVymaz(subor.FullName)
            Aplikacia = eAplikaciaTyp.ECS_A_EcoSunWorks
        End If

        ' CRM ==================================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "crm.default"))
        If subor.Exists Then
            Subory.SuborVymaz(subor.FullName)
            Aplikacia = eAplikaciaTyp.ECS_A_CRM
        End If

        ' PRO ==================================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "pro.default"))
        If subor.Exists Then
            Subory.SuborVymaz(subor.FullName)
            Aplikacia = eAplikaciaTyp.ECS_A_Product
        End If

        ' VTZ ==================================================================
        subor = New IO.FileInfo(System.IO.Path.Combine(Application.StartupPath, "vtz.default"))
        ' The vtz.default marker is not deleted here.
        If subor.Exists Then
            Aplikacia = eAplikaciaTyp.ECS_A_VTZ
        End If

        ' The markers are checked in a fixed order and a later one overrides an earlier one.
        ' For example, with both fenrevel.default and crm.default present, CRM is chosen, yet both
        ' files are deleted.
        If Aplikacia = -1 Then
            Return False
        Else
            ' TypAplikacie is left unchanged when False is returned.
            TypAplikacie = Aplikacia
            Return True
        End If

    End Function

End Class
