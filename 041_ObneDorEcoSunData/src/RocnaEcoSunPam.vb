' Runs the PAM step on top of RocnaUzavierkaBase. SpracujRocne first lets the base do its common
' work, then calls Inserty or Updaty depending on the mode; any other mode adds nothing here. Both
' helpers place their work between two Update rows from PripravSQLRiadok that share one
' ParametreSql object: the first is sent with Vypnut True, the second with Vypnut False.
Imports ObneDor.Fw.Data

Public Class RocnaEcoSunPam
    Inherits RocnaUzavierkaBase
    Public Sub New(lAplikaciaDataDo As AplikaciaData, lAplikaciaDataZ As AplikaciaData, lRokZdroj As String, lRokCiel As String)
        MyBase.New(lAplikaciaDataDo, lAplikaciaDataZ, lRokZdroj, lRokCiel)
        ' This runs after the base constructor, so this log path name is the one in effect for
        ' this class.
        CestaSuboruLog = "RocnaPAM"
    End Sub

    Public Overrides Sub SpracujRocne(leTypSpusti As eRocnaRezim)
        MyBase.SpracujRocne(leTypSpusti)


        Select Case leTypSpusti
            Case eRocnaRezim.DoplnKatalogy
                Inserty()
            Case eRocnaRezim.UpravaUrcenychUdajov
                Updaty()
        End Select

    End Sub

    Private Sub Updaty()

        Dim pars As ParametreSql


        pars = New ParametreSql() With {.Vypnut = True}
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update, pars, 0, String.Empty)


        ' UpdateStlpce is cleared before the same pars object is reused for the closing update.
        pars.UpdateStlpce = String.Empty
        pars.Vypnut = False

        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update, pars, 0, String.Empty)

    End Sub
    Private Sub Inserty()
        Dim pars As ParametreSql


        pars = New ParametreSql() With {.Vypnut = True}
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update, pars, 0, String.Empty)


        ' Both table inserts are queued between the two updates, tPamDefinicieZauctovania first
        ' and then tPamDefinicieZauctovaniaPar.
        PripravSQLRiadok(GetType(tPamDefinicieZauctovania), eRocnaSqlCmd.Insert, Nothing, 0, String.Empty)
        PripravSQLRiadok(GetType(tPamDefinicieZauctovaniaPar), eRocnaSqlCmd.Insert, Nothing, 0, String.Empty)
        pars.Vypnut = False

        'TU INSERTY
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.Update, pars, 0, String.Empty)

    End Sub
End Class
