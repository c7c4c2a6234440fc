' Recalculates the worked time of each work record that has both a start and an end date and a
' positive duration. The registered rule's Konvertuj calls PrepisHodnotuPracaSumar, which takes
' the minute difference between the two dates and converts it to hours rounded to two decimals.
' The result is stored in OdpracovanyCas. Values are always rebuilt from the dates, so repeating
' the conversion gives the same result.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Security

Public Class KonverziaV362
    Inherits KonverzBase

#Region " Konstruktor "

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

#End Region

#Region " Inicializacia "

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        ' The rule is added only while Pravidla is empty, so repeated initialization keeps a
        ' single rule.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

#End Region

#Region " Pravidlá konverzie "

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function


        Public Overrides Function Konvertuj() As Boolean

            Dim vysledok As Boolean = False

            If PrepisHodnotuPracaSumar(oAplikaciaData) Then
                vysledok = True
            End If

            Return vysledok

        End Function

    End Class

#End Region

    Public Shared Function PrepisHodnotuPracaSumar(lAplikaciaData As AplikaciaData) As Boolean

        Dim result As Boolean = False

        Dim lUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        'Kvoly opakovanemu spusteniu tejto konverzie
        Dim kolPrace As New XPCollectionSun(Of tPraca)(lUow, CriteriaOperator.Parse("DatumZaciatok IS NOT NULL AND DatumKoniec IS NOT NULL"))
        Dim minuty As Decimal
        For Each praca As tPraca In kolPrace
            ' DateDiff with DateInterval.Minute counts the minute boundaries between the two
            ' dates. For example, 100 minutes becomes 100 / 60 = 1.666…, which is rounded to 1.67
            ' hours.
            minuty = DateDiff(DateInterval.Minute, praca.DatumZaciatok, praca.DatumKoniec)
            ' A zero or negative span is skipped, and that record's OdpracovanyCas is left as it
            ' was.
            If minuty > 0 Then
                minuty = Math.Round(minuty / 60, 2, MidpointRounding.AwayFromZero)
                praca.OdpracovanyCas = minuty
                praca.SaveAndCommit()
            End If
        Next

        Return result

    End Function

End Class
