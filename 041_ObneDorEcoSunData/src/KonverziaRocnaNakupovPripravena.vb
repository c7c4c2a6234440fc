''' <summary>
''' Conversion step that adds a single critical change rule only when the base initialisation left
''' Pravidla empty. The rule updates the schema for five tables: tKarta, tParagon, tKartaStavNakup,
''' tPolFsNakup and tRezervaciaNakupu. It then lets NakupySluzba.DoplnMnozstvaDokladov fill values
''' in the same unit of work, and commits only if that left objects to save. Konvertuj returns True
''' once the work completes.
''' </summary>
Public Class KonverziaRocnaNakupovPripravena
    Inherits Fw.Data.KonverzBase

    Public Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        Dim pocet As Integer = Pravidla.Count
        If pocet = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits Fw.Data.KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData)
            MyBase.New(lAplikaciaData)

            Druh = Fw.Data.eDruhKonverzie.Zmena
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
        End Sub

        Public Overrides Function Konvertuj() As Boolean

            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                uow.UpdateSchema(GetType(tKarta), GetType(tParagon), GetType(tKartaStavNakup), GetType(tPolFsNakup), GetType(tRezervaciaNakupu))

                NakupySluzba.DoplnMnozstvaDokladov(uow)
                If uow.GetObjectsToSave().Count > 0 Then
                    uow.CommitChanges()
                End If
            End Using

            Return True
        End Function


    End Class

End Class
