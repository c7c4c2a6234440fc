''' <summary>
''' Conversion step that adds one critical change rule, but only when the base initialisation
''' registered none, so repeated initialisation does not duplicate it. The rule opens an EcoSun unit
''' of work and updates the schema for tNastaveniaOasisGlobal. It then creates four Oasis permission
''' types in a single shared group, giving the last two full access, and commits them together. Its
''' message is formatted from KonvertorName in the constructor. Konvertuj returns True whenever the
''' work completes without an exception.
''' </summary>
Public Class KonverziaNakupovPripravena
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
                ' vytvor typy opravneni 
                uow.UpdateSchema(GetType(tNastaveniaOasisGlobal))

                Fw.Data.Opravnenie.VytvorTypOpravnenia(uow, Fw.Base.eAplikaciaTyp.Oasis, "FENREVEL_NakupyRezervovat", "Rezervovať nákupy", "Nákupy a rezervácie")
                Fw.Data.Opravnenie.VytvorTypOpravnenia(uow, Fw.Base.eAplikaciaTyp.Oasis, "FENREVEL_NakupyVyber", "Vyberať nákupy pri výdaji", "Nákupy a rezervácie")

                Fw.Data.Opravnenie.VytvorTypOpravnenia(uow, Fw.Base.eAplikaciaTyp.Oasis, "FENREVEL_NakupyUvolnitCudziu", "Uvoľniť cudziu rezerváciu nákupu", "Nákupy a rezervácie", Fw.Data.ePristup.Uplny)
                Fw.Data.Opravnenie.VytvorTypOpravnenia(uow, Fw.Base.eAplikaciaTyp.Oasis, "FENREVEL_NakupyNarusit", "Narušiť rezerváciu nákupu", "Nákupy a rezervácie", Fw.Data.ePristup.Uplny)

                uow.CommitChanges()
            End Using

            Return True
        End Function




    End Class

End Class
