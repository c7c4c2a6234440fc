' Turns a job type and an INI file path into one run of the data bridge. Spust picks a runner by
' type. Each runner loads its own INI profile from the file and stores it as the calling object of
' a MostikDataParams. It then saves the profile as the default with that profile's version number
' and passes the job code and parameters to VolajVolbu.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class IniSpracuj
    ' Codes of the jobs the Fenrevel data bridge runs (021 MostikDataFenrevelDll.VolajVolbu: 1 web shop, 2 reminders, 3 dispatch).
    Private Const DatovyMost_WebObchodImport As Integer = 1
    Private Const DatovyMost_UpomienkaZoSuboru As Integer = 2
    Private Const DatovyMost_Expedicia As Integer = 3
    Private Subor As String
    Private Typ As String
    Private AppData As AplikaciaDataEcosun

    ''' <summary>
    ''' Only stores the arguments; nothing is read or run until Spust is called.
    ''' </summary>
    Public Sub New(ByVal pTyp As String, ByVal pSubor As String, pAppData As AplikaciaDataEcosun)
        Typ = pTyp
        Subor = pSubor
        AppData = pAppData
    End Sub

    ''' <summary>
    ''' Spustí príslušný spracovateľ na základe typu.
    ''' </summary>
    Public Sub Spust()
        ' Matching ignores case, so "Expedicia" still selects dispatch; any other type only logs
        ' an error and runs no job.
        Select Case Typ.ToLower()
            Case "webobchod"
                LogPrikazovehoRiadka.SpustenaMetoda("IniSpracuj", "SpustWebObchod")
                SpustWebObchod()

            Case "upomienka"
                LogPrikazovehoRiadka.SpustenaMetoda("IniSpracuj", "SpustUpomienku")
                SpustUpomienku()

            Case "expedicia"
                LogPrikazovehoRiadka.SpustenaMetoda("IniSpracuj", "SpustExpediciu")
                SpustExpediciu()

            Case Else
                LogPrikazovehoRiadka.Chyba("Profil INI obsahuje nepodporovaný typ. Platné typy sú webobchod, upomienka a expedicia.")
        End Select
    End Sub

    Private Sub SpustWebObchod()
        Dim IniParam As New IniWebObchod
        Dim opar As New MostikDataParams

        ' Subor is set before Nacitaj so the profile is loaded from the file passed to the
        ' constructor, and UlozDefault runs after Nacitaj so it gets the loaded values.
        IniParam.Subor = Subor
        IniParam.Nacitaj()
        opar.VolaciObjekt = IniParam
        IniBase.UlozDefault(IniParam, IniParam.VerziaINI)

        MostikyDataEcoSun.Instance.MostikFenrevel.VolajVolbu(AppData, DatovyMost_WebObchodImport, opar)
    End Sub

    Private Sub SpustUpomienku()
        Dim IniParam As New IniUpomienka
        Dim opar As New MostikDataParams

        IniParam.Subor = Subor
        IniParam.Nacitaj()
        opar.VolaciObjekt = IniParam
        IniBase.UlozDefault(IniParam, IniParam.VerziaINI)

        MostikyDataEcoSun.Instance.MostikFenrevel.VolajVolbu(AppData, DatovyMost_UpomienkaZoSuboru, opar)
    End Sub

    Private Sub SpustExpediciu()
        Dim IniParam As New IniExpedicia
        Dim opar As New MostikDataParams

        IniParam.Subor = Subor
        IniParam.Nacitaj()
        opar.VolaciObjekt = IniParam
        IniBase.UlozDefault(IniParam, IniParam.VerziaINI)

        MostikyDataEcoSun.Instance.MostikFenrevel.VolajVolbu(AppData, DatovyMost_Expedicia, opar)
    End Sub
End Class
