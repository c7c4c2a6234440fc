' Shows, for one employment relationship and one payroll month, the DVZ figures of the current
' year (column 1) and the previous year (column 2). It lets the user override the previous-year
' figures and enter a PravdepodobnyDVZ. The caller must set ViewDVZ_uow, ViewDVZ_pracpomer, Rok
' and Mesiac before the form loads. Load finds that month's tPamMzdyVypocet record and fills the
' editors from sums over the relationship's records. Column-2 edits are written back into the
' record, and the unit of work is committed on closing, or at once by Button1.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class ViewDVZ
    ''' <summary>
    ''' Unit of work that every query, Save and CommitChanges in the form goes through, so edits
    ''' stay pending until one of the commits.
    ''' </summary>
    Public ViewDVZ_uow As UnitOfWorkSun = Nothing
    Public ViewDVZ_pracpomer As ObneDor.EcoSun.Data.tPamPracovnyPomer = Nothing
    Public Rok As Integer = 0
    Public Mesiac As Integer = 0
    Public lParentPanel = Nothing
    ''' <summary>
    ''' Record for PracPomer, Rok and Mesiac, loaded in Load and changed by the column-2 edit
    ''' handler; it stays Nothing if no such record exists.
    ''' </summary>
    Dim lPamMzdyVypocet As ObneDor.EcoSun.Data.tPamMzdyVypocet = Nothing
    ''' <summary>
    ''' Set by the edit handler so that FormClosing commits only when a column-2 value was saved.
    ''' </summary>
    Dim lChanged As Boolean = False

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This local shadows the field, so the record is looked up again within the same unit of
        ' work before PravdepodobnyDVZ is stored.
        Dim lPamMzdyVypocet As ObneDor.EcoSun.Data.tPamMzdyVypocet
        lPamMzdyVypocet = ViewDVZ_uow.FindObject(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)}=?", ViewDVZ_pracpomer, Rok, Mesiac))
        If Not lPamMzdyVypocet Is Nothing Then
            ' The value is stored even while BTextEdit2 is disabled, in which case it is the value
            ' Load read from the record.
            lPamMzdyVypocet.PravdepodobnyDVZ = BTextEdit2.EditValue
            lPamMzdyVypocet.Save()
            ViewDVZ_uow.CommitChanges()
        End If
        Me.Close()
    End Sub

    Private Sub ViewDVZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim zaciatokdane As Date
        Dim koniecdane As Date

        AktualnyRok.Text = Rok.ToString()
        MinulyRok.Text = (Rok - 1).ToString()

        lPamMzdyVypocet = ViewDVZ_uow.FindObject(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)}=? and {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=?", ViewDVZ_pracpomer.Oid, Mesiac, Rok))


        ' Without a record for this month, only the two year labels are filled.
        If lPamMzdyVypocet Is Nothing Then Exit Sub
        'Kalendárne dni celkom
        zaciatokdane = New Date((Rok - 1), 1, 1)
        ' The period runs from the first day of the previous year up to, but not including, the
        ' first day of Rok. For a relationship that started 65 days into a 365-day previous year,
        ' KalendarneDniCelkom2 becomes 300.
        koniecdane = New Date(Rok, 1, 1)
        If ViewDVZ_pracpomer.Zaciatok.Year < Rok Then
            If ViewDVZ_pracpomer.Zaciatok > zaciatokdane Then
                zaciatokdane = ViewDVZ_pracpomer.Zaciatok
            End If
            KalendarneDniCelkom2.EditValue = (koniecdane - zaciatokdane).Days
            ZaciatokRozhodnehoObdobia.EditValue = zaciatokdane
        Else
            ' The relationship started in Rok or later, so the period starts at the later of its
            ' start and the first day of Rok, and KalendarneDniCelkom2 keeps whatever value the
            ' editor already holds.
            ZaciatokRozhodnehoObdobia.EditValue = IIf(ViewDVZ_pracpomer.Zaciatok > koniecdane, ViewDVZ_pracpomer.Zaciatok, koniecdane)
        End If

        ' A positive sum of the three stored column-2 fields means the user has already overridden
        ' them, so the stored values take precedence over the computed ones here and below.
        If lPamMzdyVypocet.KalendarneDniCelkom2 + lPamMzdyVypocet.VymeriavaciZaklad2 + lPamMzdyVypocet.VyluceneKalendarneDni2 > Decimal.Zero Then
            KalendarneDniCelkom2.EditValue = lPamMzdyVypocet.KalendarneDniCelkom2
            ' This difference is overwritten at the previous-year sum below and computed again
            ' once VyluceneKalendarneDni2 is loaded.
            KalendarneDniPreDVZ2.EditValue = CInt(KalendarneDniCelkom2.EditValue) - CInt(VyluceneKalendarneDni2.EditValue)
        End If

        If ViewDVZ_pracpomer.Zaciatok > koniecdane Then
            koniecdane = ViewDVZ_pracpomer.Zaciatok

        End If
        ' Total calendar days of Rok from the first month through Mesiac inclusive.
        KalendarneDniCelkom1.EditValue = CDec(ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.KalenarneDni)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)} <= ? ", ViewDVZ_pracpomer.Oid, Rok, Mesiac)))
        'Kalendárne dni pre dvz 
        Dim pom As Integer = ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PocetDniNemocenskehoPoistenia)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)} < ? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.NpOdvodZamestnanec)}>? ", ViewDVZ_pracpomer.Oid, Rok, Mesiac, 0))
        pom = pom + CInt(ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.AktDVZ_Dni)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)} = ? ", ViewDVZ_pracpomer.Oid, Rok, Mesiac)))

        KalendarneDniPreDVZ1.EditValue = pom
        'Vymeriavací základ 
        Dim pomVZ As Decimal
        ' Same split as the day count: assessment bases of earlier months with a contribution,
        ' plus the current month's AktDVZ_VZ.
        pomVZ = ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.VymeriavaciZakladNPZamestnanec)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)} < ? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.NpOdvodZamestnanec)}>? ", ViewDVZ_pracpomer.Oid, Rok, Mesiac, 0))
        pomVZ = pomVZ + CDec(ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.AktDVZ_VZ)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)} = ? ", ViewDVZ_pracpomer.Oid, Rok, Mesiac, 0)))
        VymeriavaciZaklad1.EditValue = pomVZ

        ' Insured days of the whole previous year, counting only months with an employee
        ' contribution.
        KalendarneDniPreDVZ2.EditValue = CDec(ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PocetDniNemocenskehoPoistenia)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.NpOdvodZamestnanec)}>? ", ViewDVZ_pracpomer.Oid, Rok - 1, 0)))

        If lPamMzdyVypocet.KalendarneDniCelkom2 + lPamMzdyVypocet.VymeriavaciZaklad2 + lPamMzdyVypocet.VyluceneKalendarneDni2 > Decimal.Zero Then
            VymeriavaciZaklad2.EditValue = lPamMzdyVypocet.VymeriavaciZaklad2
        Else
            VymeriavaciZaklad2.EditValue = CDec(ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.VymeriavaciZakladNPZamestnanec)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.NpOdvodZamestnanec)}>? ", ViewDVZ_pracpomer.Oid, Rok - 1, 0)))
        End If

        'Vylúčené kalendárne dni
        VyluceneKalendarneDni1.EditValue = CInt(KalendarneDniCelkom1.EditValue) - CInt(KalendarneDniPreDVZ1.EditValue)

        If lPamMzdyVypocet.KalendarneDniCelkom2 + lPamMzdyVypocet.VymeriavaciZaklad2 + lPamMzdyVypocet.VyluceneKalendarneDni2 > Decimal.Zero Then
            VyluceneKalendarneDni2.EditValue = lPamMzdyVypocet.VyluceneKalendarneDni2
            ' With an override, excluded days come from the record and the DVZ days are derived,
            ' for example 365 minus 15 gives 350.
            KalendarneDniPreDVZ2.EditValue = CInt(KalendarneDniCelkom2.EditValue) - CInt(VyluceneKalendarneDni2.EditValue)
        Else
            ' Without an override, the derivation runs the other way, for example 365 total minus
            ' 350 insured days gives 15 excluded.
            VyluceneKalendarneDni2.EditValue = CInt(KalendarneDniCelkom2.EditValue) - CInt(KalendarneDniPreDVZ2.EditValue)
        End If
        'DVZ
        DVZ.EditValue = CDec(ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.DennyVymeriavaciZaklad)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)} = ? ", ViewDVZ_pracpomer.Oid, Rok, Mesiac)))

        'Pravdepodobny DVZ 
        BTextEdit2.EditValue = CDec(ViewDVZ_uow.Evaluate(GetType(ObneDor.EcoSun.Data.tPamMzdyVypocet), CriteriaOperator.Parse($"Sum({NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PravdepodobnyDVZ)})"), CriteriaOperator.Parse($"{NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.PracPomer)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Rok)}=? And {NameOf(ObneDor.EcoSun.Data.tPamMzdyVypocet.Mesiac)} = ? ", ViewDVZ_pracpomer.Oid, Rok, Mesiac)))
        ' A computed DVZ for the month locks manual entry of the probable value.
        If CDec(DVZ.EditValue) > Decimal.Zero Then
            BTextEdit2.Enabled = False
            BTextEdit2.BackColor = Color.WhiteSmoke
        End If
        Me.ActiveControl = Button1
    End Sub

    ''' <summary>
    ''' Shared by the three column-2 editors. The CanFocus check keeps assignments made while the
    ''' form cannot take focus from being written back.
    ''' </summary>
    Private Sub KalendarneDniCelkom2_EditValueChanged(sender As Object, e As EventArgs) Handles KalendarneDniCelkom2.EditValueChanged, VyluceneKalendarneDni2.EditValueChanged, VymeriavaciZaklad2.EditValueChanged
        If Me.CanFocus Then
            If Not IsNothing(lPamMzdyVypocet) Then
                ' A zero value is not written to the record, yet the record is still saved and
                ' marked changed below.
                If CDec(CType(sender, bTextEdit).EditValue) <> Decimal.Zero Then

                    ' The editor's Name is used as the property name, so each of these editors
                    ' must be named exactly like a tPamMzdyVypocet member.
                    lPamMzdyVypocet.SetMemberValue(CType(sender, bTextEdit).Name, CDec(CType(sender, bTextEdit).EditValue))

                    If Not CType(sender, bTextEdit).Name.Contains("zaklad") Then
                        ' Keeps the derived DVZ days in step, for example 365 total and 20
                        ' excluded gives 345.
                        KalendarneDniPreDVZ2.EditValue = CInt(KalendarneDniCelkom2.EditValue) - CInt(VyluceneKalendarneDni2.EditValue)
                    End If
                    ' Changing one day field also stores the other's current value, so both day
                    ' fields of the override are saved together and the check in Load finds a
                    ' complete set.
                    Select Case CType(sender, bTextEdit).Name
                        Case NameOf(KalendarneDniCelkom2)
                            lPamMzdyVypocet.VyluceneKalendarneDni2 = CInt(VyluceneKalendarneDni2.EditValue)
                        Case NameOf(VyluceneKalendarneDni2)
                            lPamMzdyVypocet.KalendarneDniCelkom2 = CInt(KalendarneDniCelkom2.EditValue)
                    End Select
                End If
                ' Save only marks the record in the unit of work; nothing reaches the database
                ' until a CommitChanges.
                lPamMzdyVypocet.Save()
                lChanged = True
            End If
        End If
    End Sub

    Private Sub ViewDVZ_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If lChanged Then
            ' After Button1 has already committed, this commit runs again when column-2 edits were
            ' made.
            ViewDVZ_uow.CommitChanges()
        End If
    End Sub
End Class
End Namespace
