Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakBRILETOR
        ''' <summary>
        ''' s17g002pd: the date-range rules Tlac checks before printing (no part holds them for this form; its twin
        ''' TlacakNepohyblivaZasoba keeps the same two privately). Nothing when both hold, else the broken rules' messages.
        ''' </summary>
        Private Function DajZoznamPorusenychPravidiel(pocDatum As Date, konDatum As Date) As String
            Dim zoznamPravidiel As String = Nothing
            If pocDatum.Year > konDatum.Year Then
                zoznamPravidiel += " Počiatočný rok nesmie byť väčší ako konečný! "
            End If
            If pocDatum.Year = konDatum.Year And pocDatum.Month > konDatum.Month Then
                zoznamPravidiel += " Pri jednoročnom náhľade nesmie byť počiatočný mesiac väší ako konečný! "
            End If
            Return zoznamPravidiel
        End Function
        ''' <summary>
        ''' s17g002pd: the printed list (MainCollection, TypCollection tPolFS): the document lines of BRILETOR customs items in
        ''' the range, with the same filters as the exports' DajPolozkySBLXML (an empty list = no restriction; whole days).
        ''' </summary>
        Private Function DajPolozkyBRILETOR(pocDatum As Date, konDatum As Date, sklady As List(Of String), skupinyKariet As List(Of String),
                                            hlavnyDodavatelia As List(Of String), zahrnutAjVI As Boolean) As XPCollectionSunDisplay
            Dim podmienky As New List(Of CriteriaOperator) From {
                CriteriaOperator.Parse("Katalog.ColnySadzobnik.BRILETOR = True And DokladFS.Datum >= ? And DokladFS.Datum < ? And TypZbernejPolozky <> ?",
                                       pocDatum.Date, konDatum.Date.AddDays(1), eTypZbernaPolozka.Virtualna)}
            If sklady.Count > 0 Then podmienky.Add(New InOperator("SkladKarta.Sklad.Cislo", sklady))
            If skupinyKariet.Count > 0 Then podmienky.Add(New InOperator("Katalog.KartaSkupina.Skupina", skupinyKariet))
            If hlavnyDodavatelia.Count > 0 Then podmienky.Add(New InOperator("Katalog.HlavnyDodavatel.Organizacia.Nazov", hlavnyDodavatelia))
            Return New XPCollectionSunDisplay(Uow, GetType(tPolFS), CriteriaOperator.And(podmienky))
        End Function
    End Class
End Namespace
