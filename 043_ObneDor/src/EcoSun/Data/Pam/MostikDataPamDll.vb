' Extends the base MostikDataPam bridge with payroll-specific setup and menu actions. Both
' InitData overloads run the base initialisation and then build payroll data through
' InicializaciaPam.VytvorData; the overload without conversions passes Nothing for them.
' VolajVolbu always runs the base action first and then dispatches on the numeric code to
' PamParametre maintenance or, for 1300, fills the parameter object with a collection.
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Public Class MostikDataPamDll
    Inherits ObneDor.EcoSun.Data.Pam.MostikDataPam

    Public Overrides Sub InitData(ByVal lAplikaciaData As AplikaciaData, ByVal lkonverzie As Konverzie, ByVal lenRocne As eRocneKonverzie)
        ' MyBase calls the base two-argument overload, not the override below, so VytvorData runs
        ' only once. The conversions object is used only by VytvorData.
        MyBase.InitData(lAplikaciaData, lenRocne)
        '------------
        Dim lInicializaciaPam As New ObneDor.EcoSun.Data.Pam.InicializaciaPam
        lInicializaciaPam.VytvorData(lAplikaciaData, lkonverzie, lenRocne)
    End Sub
    Public Overrides Sub InitData(ByVal lAplikaciaData As AplikaciaData, ByVal lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)
        '------------
        Dim lInicializaciaPam As New ObneDor.EcoSun.Data.Pam.InicializaciaPam
        lInicializaciaPam.VytvorData(lAplikaciaData, Nothing, lenRocne)
    End Sub
    ''Specificke volby pre Pam
    Public Overrides Sub InicializujRocneTabulky(ByVal lAplikaciaData As AplikaciaData)
        MyBase.InicializujRocneTabulky(lAplikaciaData)
    End Sub


    Public Overrides Sub VolajVolbu(ByVal lAplikaciaData As AplikaciaData, ByVal co As Integer, ByVal param As ObneDor.Fw.Data.MostikDataParams)
        MyBase.VolajVolbu(lAplikaciaData, co, param)
        '--------------------
        Select Case co
            Case 9
                Dim lPamParametre As New PamParametre(lAplikaciaData)
                ' Code 9 sets the current-period parameters with False; code 10 does the same with
                ' True and also sets report loading.
                lPamParametre.NastavPamParametreAktObdobia(False)
            Case 10
                Dim lPamParametre As New PamParametre(lAplikaciaData)
                lPamParametre.NastavPamParametreAktObdobia(True)
                ' This is an implicit narrowing cast, so code 10 fails if lAplikaciaData is not an
                ' AplikaciaDataEcosun.
                Dim lDtoAplikaciaData As AplikaciaDataEcosun = lAplikaciaData
                DatoveFunkciePAM.NastavNacitanieVykazov(lDtoAplikaciaData, -1, False)
            Case 11
                Dim lPamParametre As New PamParametre(lAplikaciaData)
                lPamParametre.OpravitPamKmenParametre()
            Case 12
                Dim lPamParametre As New PamParametre(lAplikaciaData)
                lPamParametre.VymazatDuplicityPamKmenParametre()
            Case 13
                Dim lPamParametre As New PamParametre(lAplikaciaData)
                lPamParametre.VymazatDuplicityKmenParametre()
            Case 1300
                ' Code 1300 runs no action. It gives the caller the tOdborovyZvaz type and a
                ' collection bound to the caller's unit of work.
                param.GetObjectTab = GetType(tOdborovyZvaz)
                param.XPKolekcia = New XPCollectionSun(param.UnitOfWork, param.GetObjectTab)
        End Select
    End Sub
End Class
End Namespace
