' Part of the rental-calculation form: it fills the organisation and case pick-lists from
' stock-card records, keeps the form's date, price-level and duplicate settings in step with its
' editors, counts the billable days in a period outside an exclusion range, and reports how many
' invoices were made. The pick-lists are cached in form fields after the first query, so later
' calls only rebind them. The date handlers must run before DajPocetDniPreZapozicku is used,
' because it reads the exclusion bounds they store.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormVypocetZapozicek
    Inherits bXtraForm

    ''' <summary>
    ''' Signature for progress callbacks: three text lines, a numeric value, a cancel flag and a
    ''' flag for the second progress bar.
    ''' </summary>
    Public Delegate Sub PriebehEventHandler(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

    ''' <summary>
    ''' Counts days of the inclusive period odDatum..doDatum that fall outside the exclusion range
    ''' DatumVylukyOD..DatumVylukyDO, with each range treated as whole days.
    ''' </summary>
    Private Function DajPocetDniPreZapozicku(odDatum As DateTime, doDatum As DateTime) As Decimal
        Dim PocetDni As Decimal
        Dim PocetDniVyluka As Decimal

        PocetDniVyluka = 0

        ' Exclusion starts inside the period. For 1st–31st with exclusion from the 10th past month
        ' end, 10th minus 1st gives 9 days. With exclusion 10th–14th, 31 minus 5 gives 26.
        If DatumVylukyOD > odDatum AndAlso DatumVylukyOD <= doDatum Then
            If DatumVylukyDO > doDatum Then
                PocetDni = (DatumVylukyOD - odDatum).Days   'do mesiec
            Else
                PocetDni = (doDatum.AddDays(1) - odDatum).Days - (DatumVylukyDO.AddDays(1) - DatumVylukyOD).Days  'do mesiec
            End If
        Else
            ' Exclusion starts on or before odDatum and ends inside the period. For 1st–31st with
            ' exclusion ending the 5th, 31st minus 5th gives 26 days, since the end day is
            ' excluded.
            If DatumVylukyDO > odDatum AndAlso DatumVylukyDO <= doDatum Then
                If DatumVylukyOD <= odDatum Then
                    PocetDni = (doDatum.AddDays(0) - DatumVylukyDO).Days   'do mesiec
                    Return PocetDni
                End If
            Else
                'Cele obdobie, chodil vsetky dni mesiaca.
                PocetDniVyluka = (doDatum.AddDays(1) - odDatum).Days
            End If
            PocetDni = PocetDniVyluka
        End If

        Return PocetDni
    End Function

    Private Sub VytvorOrganizacii()
        ' The query runs only once. Later calls reuse the cached list, so the editor is simply
        ' rebound.
        If OrganizacieZoznam Is Nothing Then
            Dim Q As New XPQuery(Of tKartaStavPripad)(Uow)
            ' Distinct organisations of every case referenced by a stock card, skipping cards
            ' without a case.
            Dim QOrg = (From kat In Q
                            Where kat.Pripad IsNot Nothing
                            Select kat.Pripad.Organizacia
                            ).Distinct

            OrganizacieZoznam = (From Organizacia In QOrg Order By Organizacia.Nazov).ToList
        End If

        ' The value is cleared before the data source is replaced, so old checked keys are not
        ' carried over.
        BCheckedComboBoxEditOrganizacie.EditValue = String.Empty
        BCheckedComboBoxEditOrganizacie.Properties.DataSource = OrganizacieZoznam
    End Sub

    Private Sub VytvorOrganizaciiVyber()
        ' When upanel is set, DajVybraneZaznamy is expected to fill OrganizacieZoznamVyber from
        ' the records already selected. Every item is then checked by default.
        If upanel IsNot Nothing Then
            If OrganizacieZoznamVyber Is Nothing Then
                DajVybraneZaznamy()
            End If
        End If
        BCheckedComboBoxEditOrganizacie.EditValue = String.Empty
        BCheckedComboBoxEditOrganizacie.Properties.DataSource = OrganizacieZoznamVyber

        BCheckedComboBoxEditOrganizacie.CheckAll()
    End Sub

    Private Sub VytvorZakazky()
        BCheckedComboBoxEditZakazky.EditValue = String.Empty

        If ZakazkyZoznam Is Nothing Then
            Dim Q As New XPQuery(Of tKartaStavPripad)(Uow)
            ' Distinct cases referenced by stock cards, sorted by CisloPopis and cached in
            ' ZakazkyZoznam after the first call.
            ZakazkyZoznam = (From Pripad In (From kat In Q
                                                Where kat.Pripad IsNot Nothing
                                                Select kat.Pripad).Distinct
                                                Order By Pripad.CisloPopis
                            ).ToList
        End If
        BCheckedComboBoxEditZakazky.Properties.DataSource = ZakazkyZoznam
    End Sub

    Private Sub VytvorZakazkyVyber()
        If upanel IsNot Nothing Then
            ' Same lazy fill as for organisations. DajVybraneZaznamy is called when this list is
            ' still empty.
            If ZakazkyZoznamVyber Is Nothing Then
                DajVybraneZaznamy()
            End If
        End If
        BCheckedComboBoxEditZakazky.EditValue = String.Empty
        BCheckedComboBoxEditZakazky.Properties.DataSource = ZakazkyZoznamVyber

        BCheckedComboBoxEditZakazky.CheckAll()
    End Sub

    Private Sub VytvorZoznam_Click(sender As Object, e As EventArgs) Handles VytvorZoznam.Click
        ' Ignores clicks until the form has finished loading, so the list is not built with
        ' incomplete settings.
        If UzBolLoad = True Then
            NaplnZoznam()
        End If
    End Sub

    Private Class ZoznamGroup
        Public SkladQ As tSklad
        Public ZakazkaQ As tPripad
    End Class

    Public Sub ZobrazZaverecny()
        ' Picks the Slovak plural form: 1, 2 to 4, and 5 or more each use a different wording. A
        ' count of 0 is shown as an error line.
        If PocetFA = 0 Then
            PridajRiadok("Neboli vygenerované žiadne faktúry", String.Empty, EnumObrazok.Chyba)
        Else
            If PocetFA = 1 Then
                PridajRiadok("Bola vygenerovaná 1 faktúra", String.Empty, EnumObrazok.Info)
            Else
                If PocetFA <= 4 Then
                    PridajRiadok($"Boli vygenerované {PocetFA.ToString} faktúry", String.Empty, EnumObrazok.Info)
                Else
                    PridajRiadok($"Bolo vygenerovaných {PocetFA.ToString} faktúr", String.Empty, EnumObrazok.Info)
                End If
            End If
        End If
    End Sub

    Private Sub BDateEditDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDo.EditValueChanged
        If DataSpolFun.MaHodnotu(BDateEditDo.EditValue) = True Then
            ' The end date also becomes the default for the two document date editors, so changing
            ' the period resets them.
            DoDatumu = CDate(BDateEditDo.EditValue).Date
            BDateEditDatumDP.EditValue = DoDatumu
            BDateEditDatUP.EditValue = DoDatumu
        End If
    End Sub

    Private Sub BDateEditOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditOd.EditValueChanged
        If DataSpolFun.MaHodnotu(BDateEditOd.EditValue) = True Then
            OdDatumu = CDate(BDateEditOd.EditValue).Date
        End If
    End Sub

    Private Sub BDateEditDo_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles BDateEditDo.EditValueChanging
    End Sub

    Private Sub BImageComboBoxEditCena_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditCena.EditValueChanged
        If DataSpolFun.MaHodnotu(BImageComboBoxEditCena.EditValue) = True Then
            CenovaHladina = CType(BImageComboBoxEditCena.EditValue, eCenoveHladiny)
        End If
    End Sub

    Private Sub BCheckEditPovolitDuplicitu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPovolitDuplicitu.CheckedChanged
        PovolitDuplicitneGenerovanie = BCheckEditPovolitDuplicitu.Checked
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private _otGenZberParametre As tGenZapPar

    Public Property otGenZberParametre() As tGenZapPar
        Get
            Return Me._otGenZberParametre
        End Get
        Set(value As tGenZapPar)
            Me._otGenZberParametre = value
        End Set
    End Property

    Private Sub BDateEditVyluceneOd_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditVyluceneOd.EditValueChanged
        ' Only the date part is kept, so the day arithmetic in DajPocetDniPreZapozicku works on
        ' whole days.
        DatumVylukyOD = CDate(BDateEditVyluceneOd.EditValue).Date
    End Sub

    Private Sub BDateEditVyluceneDo_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditVyluceneDo.EditValueChanged
        DatumVylukyDO = CDate(BDateEditVyluceneDo.EditValue).Date
    End Sub

    Private Sub BDateEditDatUP_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatUP.EditValueChanged
    End Sub

End Class
End Namespace
