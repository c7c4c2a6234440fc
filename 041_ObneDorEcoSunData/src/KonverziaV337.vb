' Migrates tVplyvProstredia records from old codes to a new code and name scheme. The registered
' rule's Konvertuj calls PrepisHodnotuVplyvProstredia, which walks every record, rewrites Kod and
' Nazov by a fixed mapping and commits each one. For the combined code
' AA7,AB7,AD3,AD4,AE4,AF2,AN3, it first caps the intervals of matching inspection definitions. It
' also moves open inspection deadlines one year earlier, both matched by that old code, before
' renaming the record itself.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class KonverziaV337
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        If (Me.Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Me.Druh = 0
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim vysl As Boolean = False

            If (PrepisHodnotuVplyvProstredia(oAplikaciaData) = True) Then vysl = True

            Return vysl
        End Function

    End Class

    Public Shared Function PrepisHodnotuVplyvProstredia(lAplikaciaData As AplikaciaData) As Boolean
        Dim vysl As Boolean = False

        Dim uow As UnitOfWorkEcoSun = Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData})
        Dim zoznamVplyvovProstredia As New XPCollectionSun(Of tVplyvProstredia)(uow, True)

        Dim interval As Integer = 0

        Dim staryKod As String
        Dim novyNazov As String

        For Each vplyvProstredia As tVplyvProstredia In zoznamVplyvovProstredia

            staryKod = vplyvProstredia.Kod
            novyNazov = vplyvProstredia.Nazov
            interval = vplyvProstredia.Interval

            ' Codes not listed here keep their Kod and Nazov but are still saved below. Several
            ' old codes collapse onto one new code. For example, "AA1 až AA3" becomes AA1 with
            ' "Teplota okolia", while AA4 to AA6 keep their code and only get that name.
            Select Case staryKod
                Case "AA1 až AA3"
                    vplyvProstredia.Kod = "AA1"
                    vplyvProstredia.Nazov = "Teplota okolia"

                Case "AA4"
                    vplyvProstredia.Nazov = "Teplota okolia"

                Case "AA5"
                    vplyvProstredia.Nazov = "Teplota okolia"

                Case "AA6"
                    vplyvProstredia.Nazov = "Teplota okolia"

                Case "AA7,AB7,AD3,AD4,AE4,AF2,AN3"
                    ' The helpers run while the old code is still stored, because both filter on
                    ' the old Kod string. Renaming first would leave them matching nothing.
                    PrepisDefiniciePrehliadky(uow, "AA7,AB7,AD3,AD4,AE4,AF2,AN3", 36)
                    PrepisTerminPrehliadky(uow, "AA7,AB7,AD3,AD4,AE4,AF2,AN3", -1)

                    vplyvProstredia.Kod = "AB6"
                    vplyvProstredia.Nazov = "Teplota a vlhkosť"
                    ' The record's own interval is set to 36, the same cap just applied to its
                    ' definitions.
                    vplyvProstredia.Interval = 36

                Case "AB vlhkosť nad 80%"
                    vplyvProstredia.Kod = "AB7"
                    vplyvProstredia.Nazov = "Teplota a vlhkosť"

                Case "AD2,AN2"
                    vplyvProstredia.Kod = "ADD"
                    vplyvProstredia.Nazov = "Dážď"

                Case "AD3 až AD8"
                    vplyvProstredia.Kod = "AD3"
                    vplyvProstredia.Nazov = "Voda z iného zdroja ako z dažďa"

                Case "AE5 a AE6"
                    vplyvProstredia.Kod = "AE5"
                    vplyvProstredia.Nazov = "Cudzie pevné telesá"

                Case "AF3"
                    vplyvProstredia.Nazov = "Korózia"

                Case "AF4"
                    vplyvProstredia.Nazov = "Korózia"

                Case "AG2,AG3,AH2,AH3"
                    vplyvProstredia.Kod = "AG3"
                    vplyvProstredia.Nazov = "Nárazy, otrasy"

                Case "AL2"
                    vplyvProstredia.Nazov = "Živočíchy"

                Case "BE2"
                    vplyvProstredia.Nazov = "Spracúvané/skladované látky"

                Case "BE3"
                    vplyvProstredia.Nazov = "Spracúvané/skladované látky"

            End Select

            vplyvProstredia.SaveAndCommit()

        Next


        Return vysl
    End Function

    ''' <summary>
    ''' Lowers the Interval of electrical tDefiniciaPrehliadky records linked to the given old code
    ''' down to novyInterval. Definitions already at or below it are neither changed nor committed.
    ''' For example, 48 becomes 36, while 24 stays 24.
    ''' </summary>
    Public Shared Sub PrepisDefiniciePrehliadky(uow As UnitOfWorkEcoSun, vplyvStaryKod As String, novyInterval As Integer)
        Dim definicie As New XPCollectionSun(Of tDefiniciaPrehliadky)(uow, CriteriaOperator.Parse("ZariadenieElektricke.DruhVtz = ? AND VplyvProstredia.Kod = ?", EnumDruhVTZ.Elektrické, vplyvStaryKod))

        For Each definicia As tDefiniciaPrehliadky In definicie
            If definicia.Interval > novyInterval Then
                definicia.Interval = novyInterval
                definicia.SaveAndCommit()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shifts Termin by posunRok years on unfinished electrical inspections, meaning Dokoncene is
    ''' null or 0. Only inspections whose equipment site has the given environment code and object
    ''' kind 'A' are shifted. With -1, each deadline moves one year earlier.
    ''' </summary>
    Public Shared Sub PrepisTerminPrehliadky(uow As UnitOfWorkEcoSun, vplyvStaryKod As String, posunRok As Integer)
        Dim prehliadky As New XPCollectionSun(Of tPrehliadka)(uow, CriteriaOperator.Parse("DruhVtz = ? AND (Dokoncene IS NULL Or Dokoncene = 0) AND ZariadenieElektricke.UmiestnenieObjekt.VplyvProstredia.Kod = ? AND ZariadenieElektricke.UmiestnenieObjekt.DruhObjektu.KodObjektu = 'A'", EnumDruhVTZ.Elektrické, vplyvStaryKod))

        For Each prehliadka As tPrehliadka In prehliadky
            ' AddYears turns 29 February into 28 February when the target year is not a leap year.
            prehliadka.Termin = prehliadka.Termin.AddYears(posunRok)
            prehliadka.SaveAndCommit()
        Next
    End Sub

End Class
