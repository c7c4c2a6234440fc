' A grid panel over production-plan records that replaces the standard new, edit and copy commands
' with commands for generating the material-issue plan, uploading materials and recalculating
' results. After each generation dialog closes, the status caption and grid are reloaded. The
' caption compares the newest timestamp on plan rows with the newest timestamp on issue-plan rows
' whose Resin flag is False. When the plan is newer, the caption turns red and lists who made the
' changes and in which departments. The recalculation sums good and bad results per product and
' department and expands them through each product's components. It writes the totals onto
' issue-plan rows dated on or after the latest upload.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo

Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridbjPlanVyroby

    Public Sub New()

        InitializeComponent()
        ' In the designer all bar items stay visible. At runtime the inherited new, edit and copy
        ' commands are hidden and flagged off, so only the plan-specific commands remain usable.
        If Not IsDesignMode Then
            BarButtonItemNovy.Visibility = BarItemVisibility.Never
            BarButtonItemOprava.Visibility = BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never

            NovyDisabled = True
            OpravaDisabled = True
            NechcemEditEnter = True
        End If

    End Sub
    ''' <summary>
    ''' Both fields start at the current time and are overwritten on every call to
    ''' DajDatumzGenerovaniaAZmeny, with Date.MinValue or the newest timestamp found.
    ''' </summary>
    Dim DatumGenerovania As Date? = Now
    Dim DatumZmeny As Date? = Now
    Private Sub BarButtonItemGenerovaniePlanu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovaniePlanu.ItemClick
        ' False selects the non-resin variant, and the resin handler below passes True. Because
        ' the dialog is modal, the caption and grid are refreshed only after it closes.
        Dim frm = New FormGenerovaniePlanuVydajaMaterialu(oAplikaciaWin, False)
        frm.ShowDialog()

        DajDatumzGenerovaniaAZmeny()
        RefreshGrid()
    End Sub
    Private Sub BarButtonItemGenerovatResin_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatResin.ItemClick
        Dim frm = New FormGenerovaniePlanuVydajaMaterialu(oAplikaciaWin, True)
        frm.ShowDialog()

        DajDatumzGenerovaniaAZmeny()
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemUpload_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUpload.ItemClick
        Dim frm = New FormUploadMaterialov(oAplikaciaWin, False)
        frm.ShowDialog()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUploadResin.ItemClick
        Dim frm = New FormUploadMaterialov(oAplikaciaWin, True)
        frm.ShowDialog()
    End Sub

    Public Overrides Sub PoInit()
        ' Bar2's items are moved onto the main bar before the base initialisation runs.
        If Not IsDesignMode Then PridajPolozkyNaHlavnyBar(Bar2, 5)

        MyBase.PoInit()


    End Sub

    'zobrazime dátum poslednej zmeny a generovania
    Public Sub DajDatumzGenerovaniaAZmeny()

        ' Without a data context the caption keeps its previous text.
        If oAplikaciaData Is Nothing Then Return
        Using uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(oAplikaciaData)


            Dim q As XPQuery(Of tBjPlanVyroby) = New XPQuery(Of tBjPlanVyroby)(uow)
            Dim vsetkoZOdeleni = (From x In q
                                  Where x.Oddelenie IsNot Nothing
                                  Select x.LogDatumVytvorenia, x.LogDatumZmeny, x.LogZmenilLogin, x.LogVytvorilLogin, Oddelenie = x.Oddelenie.Nazov, x.DatumZmenyVysledkov).ToList

            Dim generovaniArray, zmenaArray As IEnumerable(Of Date)

            Dim xx As XPQuery(Of tBjPlanVydajaMaterialov) = New XPQuery(Of tBjPlanVydajaMaterialov)(uow)
            Dim g = (From x In xx
                     Where x.Resin = False
                     Select x.LogDatumZmeny, x.LogDatumVytvorenia).ToList()
            ' Each row contributes the later of its created and modified timestamps. For example,
            ' created 10:00 and modified 14:00 gives 14:00.
            generovaniArray = g?.Select(Function(x) {x.LogDatumVytvorenia, x.LogDatumZmeny}.Max)

            DatumGenerovania = Date.MinValue

            ' With no matching rows the generation date stays Date.MinValue, so any existing plan
            ' row turns the caption red.
            If generovaniArray?.Count > 0 Then
                DatumGenerovania = generovaniArray.Max
            End If

            DatumZmeny = Date.MinValue
            ' Plan rows also count the results-changed timestamp, so entering results alone can
            ' make the plan look newer than the generation.
            zmenaArray = vsetkoZOdeleni?.Select(Function(x) {x.LogDatumVytvorenia, x.LogDatumZmeny, x.DatumZmenyVysledkov}.Max)

            If zmenaArray?.Count > 0 Then
                DatumZmeny = zmenaArray.Max
            End If


            Dim q2 As XPQuery(Of tUploadMaterialov) = New XPQuery(Of tUploadMaterialov)(uow)
            Dim datumUpload As Date? = (From x In q2 Where x.Material <> Guid.Empty AndAlso x.Resin = False Select x.Datum).Max

            Dim sprava As String = $"Dátum poslednej zmeny plánu {DatumZmeny}, dátum posledného generovania malých častí {DatumGenerovania}, dátum uploadu {datumUpload}. "
            ' Example: the plan last changed at 14:00 and generation ran at 10:00, so the caption
            ' is red. The filter below uses only the created and modified timestamps, so a row
            ' that is newer only through its results timestamp is not listed.
            If DatumZmeny > DatumGenerovania Then
                ' The modifying login is used when present; otherwise the creating login is used.
                Dim zilesice = vsetkoZOdeleni.Where(Function(x) {x.LogDatumVytvorenia, x.LogDatumZmeny}.Max > DatumGenerovania).Select(Function(x) New With {.zmenil = If(x.LogZmenilLogin, x.LogVytvorilLogin), .oddelenie = x.Oddelenie})
                BarStaticItemDatum.ItemAppearance.Normal.ForeColor = Color.Red
                sprava &= $"Zmenili: {String.Join(", ", zilesice.Select(Function(x) x.zmenil)?.Distinct)}, oddelenia: {String.Join(", ", zilesice.Select(Function(x) x.oddelenie)?.Distinct)}"
            Else
                BarStaticItemDatum.ItemAppearance.Normal.ForeColor = Color.Green
            End If

            BarStaticItemDatum.Caption = sprava
        End Using
    End Sub

    Private Sub BarButtonItemPrepocet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocet.ItemClick

        ' The wait screen stays up until the unit of work is committed and disposed.
        SpolFun.WaitForStartApp(True, "Prebieha výpočet...", "ČP", Nothing, Nothing, False)
        Dim allRez As List(Of tBjPlanVydajaMaterialov)
        Dim allPlan As List(Of tBjPlanVyroby)
        Using uow As New UnitOfWorkSelneRix(oAplikaciaData)


            ' DefaultIfEmpty gives Date.MinValue when there is no upload, so every dated plan and
            ' issue row is included. Unlike the caption query, this one also requires a
            ' department.
            Dim datumUpload As Date = (From u In New XPQuery(Of tUploadMaterialov)(uow) Where u.Material <> Guid.Empty AndAlso Not u.Resin AndAlso u.Oddelenie IsNot Nothing Select u.Datum).ToList.DefaultIfEmpty(Date.MinValue).Max
            Dim vyroby = New Dictionary(Of (tKarta, tStupenPravo), (Decimal, Decimal))

            allPlan = (From p In New XPQuery(Of tBjPlanVyroby)(uow) Where p.Datum.Date >= datumUpload.Date AndAlso p.Vyrobok IsNot Nothing AndAlso p.Oddelenie IsNot Nothing Select p).ToList()

            For Each o In allPlan ' prechadzame vsetky vyroby
                For Each v As tBjVysledokVyroby In o.Vysledky ' poscitame vsetky vysledky k vyrobe
                    ' The key pairs the product with the department. On its first appearance a key
                    ' starts at (0, 0) and then accumulates (good, bad).
                    If Not vyroby.ContainsKey((o.Vyrobok, o.Oddelenie)) Then vyroby.Add((o.Vyrobok, o.Oddelenie), (0, 0))
                    vyroby((o.Vyrobok, o.Oddelenie)) = (vyroby((o.Vyrobok, o.Oddelenie)).Item1 + v.Dobre, vyroby((o.Vyrobok, o.Oddelenie)).Item2 + v.Zle)
                Next
            Next

            Dim materialy = New Dictionary(Of (tKarta, tStupenPravo), (Decimal, Decimal))
            For Each v In vyroby
                For Each k In v.Key.Item1.Komponenty
                    If Not materialy.ContainsKey((k.Komponent, v.Key.Item2)) Then materialy.Add((k.Komponent, v.Key.Item2), (0, 0))
                    ' Example: a component quantity of 2 on a product with 10 good and 3 bad adds
                    ' (20, 6) to that component and department.
                    materialy((k.Komponent, v.Key.Item2)) = (materialy((k.Komponent, v.Key.Item2)).Item1 + k.Mnozstvo * v.Value.Item1, materialy((k.Komponent, v.Key.Item2)).Item2 + k.Mnozstvo * v.Value.Item2)
                Next
            Next


            allRez = (From p In New XPQuery(Of tBjPlanVydajaMaterialov)(uow) Where p.Datum.Date >= datumUpload.Date AndAlso p.Material IsNot Nothing AndAlso p.Oddelenie IsNot Nothing Select p).ToList()

            For Each r In allRez
                ' Good and bad quantities are summed into one value. Rows with no matching
                ' component and department keep their earlier result.
                If materialy.ContainsKey((r.Material, r.Oddelenie)) Then r.VysledokVyroby = materialy((r.Material, r.Oddelenie)).Item1 + materialy((r.Material, r.Oddelenie)).Item2
            Next

            ' The commit persists the VysledokVyroby values set above before the grid reloads.
            uow.CommitChanges()
        End Using
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        RefreshGrid()
    End Sub

End Class
End Namespace
