' Rebuilds the worker performance records for one chosen month. The toolbar handler asks for a
' period and builds one criteria object: the month of Datum for a calendar year, ObdobieMesiac
' otherwise. It deletes the matching tAstVykonPracovnika rows, commits, runs GenerujPreDoklad for
' three document types with the same criteria and commits again. GenerujPreDoklad reads the names,
' weight, type, id, number and date through an XPView and calls PridajVykonPracovnika once per
' named person. Each call creates a record in the shared unit of work, and nothing is saved until
' the final commit.
Option Explicit On
Option Strict On
Option Infer Off

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports TaxisDrvAPI

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridAstVykonPracovnika

    Private Sub PridajVykonPracovnika(uow As UnitOfWorkEcoSun, pracovnik As String, vahaPracVykonu As Decimal, agenda As eTpoh, oidDokladu As Guid, cisloDokladu As Long, datum As Date)

        ' For a non-calendar year the month comes from TryObdobieZDatumu, and a date outside every
        ' period gets 0. The handler only accepts 1 to 12, so such records are never matched by a
        ' later ObdobieMesiac deletion.
        Dim obdobieMesiac As Integer

        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            obdobieMesiac = datum.Month
        Else
            If Not oAplikaciaData.ROT.AppRok.TryObdobieZDatumu(datum, obdobieMesiac) Then
                obdobieMesiac = 0
            End If
        End If

        ' The object is created inside uow and is saved by the caller's commit. The weight is
        ' stored as an absolute value, so -2.5 becomes 2.5. WriteLog is switched off for these
        ' generated rows.
        Dim pr As tAstVykonPracovnika = New tAstVykonPracovnika(uow) With {
            .WriteLog = False,
            .Agenda = agenda,
            .OidDokladu = oidDokladu,
            .CisloDokladu = cisloDokladu,
            .VahaPracVykonu = Math.Abs(vahaPracVykonu),
            .Datum = datum,
            .ObdobieMesiac = obdobieMesiac,
            .Pracovnik = pracovnik
        }

    End Sub

    Private Sub GenerujPreDoklad(uow As UnitOfWorkEcoSun, dokladType As Type, criteria As CriteriaOperator)

        Using view As XPView = New XPView(uow, dokladType)

            ' The loop below reads values by index in this property order, 0 for Zamestnanec
            ' through 6 for Datum, so reordering the list breaks the casts. CisloDokladu reads
            ' Cislo for tDokladVI and CisloOBJ for the other types.
            view.Properties.AddRange(New ViewProperty() {
                New ViewProperty("Zamestnanec", SortDirection.None, "[Zamestnanec.CeleMenoBezFunkcie]", False, True),
                New ViewProperty("Osoba", SortDirection.None, "[Osoba.CeleMenoBezFunkcie]", False, True),
                New ViewProperty("VahaPracVykonu", SortDirection.None, "[VahaPracVykonu]", False, True),
                New ViewProperty("Agenda", SortDirection.None, "[Tpoh]", False, True),
                New ViewProperty("OidDokladu", SortDirection.None, "[Oid]", False, True),
                New ViewProperty("CisloDokladu", SortDirection.None, If(dokladType Is GetType(tDokladVI), "[Cislo]", "[CisloOBJ]"), False, True),
                New ViewProperty("Datum", SortDirection.None, "[Datum]", False, True)})

            ' The criteria that filtered the deletion are reused here, so each document type must
            ' have the Datum or ObdobieMesiac property that the year mode refers to.
            view.Criteria = criteria

            If view.Count > 0 Then

                Debug.WriteLine($"For table: {dokladType}")

                For Each rec As ViewRecord In view

                    Dim vahaPracVykonu As Decimal = CType(rec.Item(2), Decimal)
                    ' Rows with zero weight produce no records.
                    If vahaPracVykonu = 0 Then Continue For

                    Dim zamestnanec As String = CType(rec.Item(0), String)
                    Dim osoba As String = CType(rec.Item(1), String)
                    Debug.WriteLine($"{zamestnanec} | {osoba} - {vahaPracVykonu}")

                    ' Each flag is True when the corresponding name is non-empty.
                    Dim zamestnanecEmpty As Boolean = Not String.IsNullOrEmpty(zamestnanec)
                    Dim osobaEmpty As Boolean = Not String.IsNullOrEmpty(osoba)

                    If zamestnanecEmpty Or osobaEmpty Then

                        Dim agenda As eTpoh = CType(rec.Item(3), eTpoh)
                        Dim oidDokladu As Guid = CType(rec.Item(4), Guid)
                        Dim cisloDokladu As Long = CType(rec.Item(5), Long)
                        Dim datum As Date = CType(rec.Item(6), Date)

                        ' A document with both names yields two records, each carrying the full
                        ' weight. A document with neither name is skipped.
                        If zamestnanecEmpty Then
                            Me.PridajVykonPracovnika(uow, zamestnanec, vahaPracVykonu, agenda, oidDokladu, cisloDokladu, datum)
                        End If

                        If osobaEmpty Then
                            Me.PridajVykonPracovnika(uow, osoba, vahaPracVykonu, agenda, oidDokladu, cisloDokladu, datum)
                        End If

                    End If


                Next
            End If
        End Using
    End Sub

    Private Async Sub BarButtonItemGenerovatVykonPracovnikov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatVykonPracovnikov.ItemClick

        Dim form As FormVyberMesiac = New FormVyberMesiac(oAplikaciaWin)
        Dim ret As DialogResult = form.ShowDialogSun(Me)
        ' Cancel, or a period outside 1 to 12, ends the handler without touching any data.
        If ret = DialogResult.Cancel Then Exit Sub

        Dim obdobie As Integer = CType(form.bLookUpEditObdobie.EditValue, Integer)
        If obdobie < 1 Or obdobie > 12 Then Exit Sub

        Dim criteria As CriteriaOperator
        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            criteria = CriteriaOperator.Parse("GetMonth(Datum)=?", obdobie)
        Else
            criteria = CriteriaOperator.Parse("ObdobieMesiac=?", obdobie)
        End If

        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)

            ' Existing records for the month are deleted and committed first, so a rerun replaces
            ' them rather than duplicating them.
            uow.Delete(Of tAstVykonPracovnika)(criteria)

            Await uow.CommitChangesAsync

            ' All three passes share uow, and the second commit saves their new records together.
            GenerujPreDoklad(uow, GetType(tDokladVI), criteria)
            GenerujPreDoklad(uow, GetType(tDokladOVPFD), criteria)
            GenerujPreDoklad(uow, GetType(tDokladODPFV), criteria)

            Await uow.CommitChangesAsync
        End Using

        ' The grid is refreshed only after the unit of work has been committed and disposed.
        Me.RefreshGrid()

    End Sub
End Class
End Namespace
