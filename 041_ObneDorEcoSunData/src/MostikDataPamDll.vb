' Extends MostikDataPam, so base behaviour runs first and this class adds to it. Both InitData
' overloads call the base InitData, then have a new InicializaciaPam build the data. VolajVolbu
' runs the base VolajVolbu, then acts on a numeric option code. Codes 9 to 13 each call one
' PamParametre routine. Code 1300 sets the table type and collection on param.
Imports ObneDor.Fw.Comm
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Dbf.Import

Public Class MostikDataPamDll
    Inherits MostikDataPam

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lkonverzie As Konverzie, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)

        Dim t As New InicializaciaPam
        t.VytvorData(lAplikaciaData, lkonverzie, lenRocne)
    End Sub

    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        MyBase.InitData(lAplikaciaData, lenRocne)

        Dim t As New InicializaciaPam
        ' This overload has no Konverzie, so Nothing goes to VytvorData in its place.
        t.VytvorData(lAplikaciaData, Nothing, lenRocne)
    End Sub

    Public Overrides Sub InicializujRocneTabulky(lAplikaciaData As AplikaciaData)
        MyBase.InicializujRocneTabulky(lAplikaciaData)
    End Sub

    Public Overrides Sub VolajVolbu(lAplikaciaData As AplikaciaData, co As Integer, param As MostikDataParams)
        ' Codes with no matching Case get only the base handling.
        MyBase.VolajVolbu(lAplikaciaData, co, param)

        Select Case co
            Case 9 ''nastavenie pamatovych parametrov (pole parametrov zadavanych v pko) pre aktualny ucet
                Dim t As New PamParametre(lAplikaciaData)
                t.NastavPamParametreAktObdobia(False)
            Case 10 ''nastavenie pamatovych parametrov (pole parametrov zadavanych v pko) pre aktualny ucet
                Dim t As New PamParametre(lAplikaciaData)
                t.NastavPamParametreAktObdobia(True)

                ' CType throws InvalidCastException unless lAplikaciaData is an
                ' AplikaciaDataEcosun.
                DatoveFunkciePAM.NastavNacitanieVykazov(CType(lAplikaciaData, AplikaciaDataEcosun), -1, False)
            Case 11
                Dim t As New PamParametre(lAplikaciaData)
                t.OpravitPamKmenParametre()
            Case 12
                Dim t As New PamParametre(lAplikaciaData)
                t.VymazatDuplicityPamKmenParametre()
            Case 13
                Dim t As New PamParametre(lAplikaciaData)
                t.VymazatDuplicityKmenParametre()
            Case 1300 ''OrganizZvaz
                param.GetObjectTab = GetType(tOdborovyZvaz)
                ' GetObjectTab must be set first, since the new collection is built from it.
                param.XPKolekcia = New XPCollectionSun(param.UnitOfWorkSun, param.GetObjectTab)

        End Select

    End Sub

End Class
