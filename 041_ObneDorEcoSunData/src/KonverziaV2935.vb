' Registers one conversion rule that, when the global DpdBankAccountId setting is nonzero, copies
' column DpdBankAccountId into DpdBankAccountsIds with a raw SQL UPDATE on the table named after
' tNastaveniaOasisGlobal. The statement text depends on the engine, and the rule returns True on
' every path that completes.
Imports ObneDor.Fw.Data

Public Class KonverziaV2935
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo


        Public Sub New(lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)
            Me.Druh = eDruhKonverzie.LenVAktualnomRoku

            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim uspech As Boolean = True
            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                ' oprava kvôli chybnej konverzii bankového účtu na VO hodnotu
                Dim nast As tNastaveniaOasisGlobal = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis
                ' A zero DpdBankAccountId skips the update entirely, so DpdBankAccountsIds keeps
                ' its current value.
                If nast.DpdBankAccountId <> 0 Then
                    Dim tabulka As String = NameOf(tNastaveniaOasisGlobal)
                    Dim stlpec_1 As String = "DpdBankAccountId"
                    Dim stlpec_2 As String = "DpdBankAccountsIds"
                    Select Case oAplikaciaData.SQLEngine
                        Case eSQLEngineType.Firebird
                            ' The UPDATE has no WHERE clause, so every row of the table gets the
                            ' copy; Firebird and Microsoft SQL use the same unquoted text.
                            uow.ExecuteNonQuery($"Update {tabulka} set {stlpec_2} = {stlpec_1}")
                        Case eSQLEngineType.MicrosoftSQL
                            uow.ExecuteNonQuery($"Update {tabulka} set {stlpec_2} = {stlpec_1}")
                        Case eSQLEngineType.PostgreSQL
                            ' PostgreSQL folds unquoted identifiers to lower case, so the
                            ' mixed-case table and column names are double-quoted here; an engine
                            ' not listed runs no statement.
                            uow.ExecuteNonQuery($"Update ""{tabulka}"" set ""{stlpec_2}"" = ""{stlpec_1}""")
                    End Select

                End If
            End Using

            Return uspech
        End Function

    End Class

End Class
