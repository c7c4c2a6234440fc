' Generates DL documents from batch expedition rows shown in the grid, highlights rows by the sent
' balance, and filters the grid by division state and date period. F6 and the toolbar button both
' call GenerujDL. GenerujDL asks for a document type, takes rows from DajOznaceneNaPV, and passes
' each expedition that has no DL yet to GenerujPohyby. GenerujPohyby builds and commits a
' tDokladVE in its own unit of work, and the grid is then refreshed. The two nested helpers turn
' the toolbar choices into CriteriaVyber, and PoInit creates them before the base panel is
' initialized.
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel

Partial Public Class uPanelGridExpediciaSarze
    Inherits uPanelGrid

    ''' <summary>
    ''' Both helpers are created in PoInit and bound to their toolbar edit items; each one sets its
    ''' own CriteriaVyber from the user's choice.
    ''' </summary>
    Public VyberTypZavazku As VyberStavuDeleniaHelper
    Public VyberDatum As VyberDatumHelper

    ''' <summary>
    ''' The empty body overrides the base handling, so none of the base code runs when a column is
    ''' sorted.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
    End Sub

    Public Overrides Sub PoInit()
        ' The helpers are created before MyBase.PoInit, so they already exist while the base
        ' initialization runs.
        VyberTypZavazku = New VyberStavuDeleniaHelper(Me, BarEditItemTypZavazku)
        VyberDatum = New VyberDatumHelper(Me, BarEditItemVyberDatumov)

        'Klavesove skratky
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' The check skips this in the designer, so the functions submenu is forced visible
            ' only at run time.
            BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If

        MyBase.PoInit()
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only a plain F6 starts generation; any combination with Ctrl, Alt or Shift is ignored.
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6
                    GenerujDL()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' The handler is named GenerovatPV but handles the DL button, and it follows the same path as
    ''' F6.
    ''' </summary>
    Private Sub BarButtonItemGenerovatPV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatDL.ItemClick
        GenerujDL()

    End Sub


    ''' <summary>
    ''' Each step can stop the run with a message: a cancelled dialog, a missing type, an empty X
    ''' selection, or rows that all have a DL already.
    ''' </summary>
    Private Sub GenerujDL()
        'vyber typu dokladu
        Dim formvyber As New FormVyberDeleniePrijemVydaj(oAplikaciaWin, FindForm, Uow, Me)
        If formvyber.ShowDialogSun(Me) = DialogResult.Cancel Then
            Exit Sub
        End If

        ' Closing the dialog with OK is not enough on its own; GenerujPohyby needs TypVI as the
        ' type of the new document.
        If formvyber.TypVI Is Nothing Then
            Info.Zakaz("Musí byť zadaný typ dokladu pre DL")
            Exit Sub
        End If


        'najdem oznacene
        Dim zoznamOznacenych As XPCollectionSun = DajOznaceneNaPV(formvyber)
        ' Nothing comes back only in X mode when no record is marked, and the user has already
        ' been told.
        If zoznamOznacenych Is Nothing Then Exit Sub

        ' This blocks the run only when every collected row already has a DokladDL. With three
        ' rows of which one has no DL, generation continues and the loop skips the other two.
        If (From o In zoznamOznacenych.Cast(Of tExpediciaSarze) Where o.DokladDL Is Nothing).Any = False Then
            Info.Zakaz("Všetky označené záznamy majú priradený DL")
            Exit Sub
        End If

        ' Each expedition is committed separately inside GenerujPohyby. If a later one throws, the
        ' documents already committed stay saved and the grid is not refreshed.
        For Each expedicia As tExpediciaSarze In zoznamOznacenych
            If expedicia.DokladDL IsNot Nothing Then Continue For

            GenerujPohyby(expedicia, formvyber.TypVI)

        Next

        ' The refresh reloads the rows so the newly set DokladDL values appear.
        RefreshGrid()
        Info.Oznam("Doklady boli vygenerované")

    End Sub


    'Vrati oznacene doklady pre fakturovanie (PI/PV)
    Function DajOznaceneNaPV(ByVal formvyber As FormVyberDeleniePrijemVydaj) As XPCollectionSun
        ' The selection mode from the dialog decides the source of the rows, so the grid selection
        ' is ignored when X marking is chosen.
        Dim result As XPCollectionSun = Nothing
        Dim inttotopocty As Integer
        Dim zoxpobjektsun As XPObjectObneDor

        'Default pocet oznacenych zavazkov
        inttotopocty = GridView.GetSelectedRows.Length

        Dim strcommand As String = ""

        If CInt(formvyber.BLookUpEditTypVyberu.EditValue) = 1 Then  'Vyber X
            ' Mode 1 queries every object of ObjectType in the panel's Uow whose OznacX equals
            ' "X", so rows hidden by the grid filter are included as well.
            result = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            If result.Count > 0 Then
                inttotopocty = result.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
        Else
            ' In every other mode the collection starts empty and is filled from the grid rows.
            result = New XPCollectionSun(Uow, ObjectType, False)

            If inttotopocty = 0 Then
                ' With no selected rows, only the focused row is taken, so a single focused
                ' expedition can be processed without selecting it.
                zoxpobjektsun = GridView.GetRow(GridView.FocusedRowHandle)
                result.Add(zoxpobjektsun)
                inttotopocty = 1
            Else
                Dim MyRows() As Integer

                ' Row handles come from the view, so the rows follow the view's current selection
                ' and order.
                MyRows = GridView.GetSelectedRows
                Dim h As Integer
                For Each h In MyRows
                    zoxpobjektsun = GridView.GetRow(h)
                    result.Add(zoxpobjektsun)
                Next h

                inttotopocty = result.Count

            End If
        End If


        Return result

    End Function

    Public Sub GenerujPohyby(expedicia As Data.tExpediciaSarze, typVE As tDokladTyp)
        ' A private unit of work holds the new document. Objects from the panel's Uow are fetched
        ' again by Oid so that everything saved at the end belongs to uowInt.
        Using uowInt As New Data.UnitOfWorkEcoSun(oAplikaciaData)

            ' Zoznam faktur, ktoré je potrebné napojiť na objednávky a ukončiť
            Dim zoznamOPFkNapojeniu As New List(Of tPolOPF)

            'Vo VE aj FA
            expedicia = uowInt.GetObjectByOid(Of tExpediciaSarze)(expedicia)


            ' The billing address is reused as the delivery address, and GeneratorFaOid stores the
            ' expedition's Oid on the document.
            Dim docVE As New tDokladVE(uowInt) With {
                .DL = True,
                .Typ = uowInt.GetObjectByOid(Of tDokladTyp)(typVE),
                .Datum = expedicia.Datum,
                .Organizacia = uowInt.GetObjectByOid(Of Data.tOrganizacia)(expedicia.Organizacia),
                .ICDPH = .Organizacia.ICDPH,
                .FakturacnaAdresa = .Organizacia.FakturacnaAdresa,
                .AdresaDorucenia = .FakturacnaAdresa,
                .GeneratorFaOid = expedicia.Oid
            }


            For Each oPolExpedicie As tExpediciaSarzePol In expedicia.Polozky

                ' A line that already has the same stock card is reused when docVE.Polozky holds
                ' one. Two batches of one card with Stav 5 and 3 then accumulate to Vydaj_mj 8,
                ' with two batch records under one line.
                Dim lPolFS = (From p As tPolFS In docVE.Polozky Where p.SkladKarta Is oPolExpedicie.KartaSarza.Karta
                              ).Select(Function(p) p).FirstOrDefault

                If lPolFS Is Nothing Then lPolFS = New tPolFS(uowInt)

                lPolFS.DokladFS = docVE
                lPolFS.SkladKarta = uowInt.GetObjectByOid(Of tKarta)(oPolExpedicie.KartaSarza.Karta)
                ' The addition relies on Vydaj_mj starting from the value of a new tPolFS, and
                ' Vydaj is then kept equal to the running total.
                lPolFS.Vydaj_mj += oPolExpedicie.KartaSarza.Stav
                lPolFS.Vydaj = lPolFS.Vydaj_mj
                lPolFS.MJ = lPolFS.SkladKarta.Katalog.MJ

                ' One batch record is created for each expedition item, with the batch's current
                ' Stav as its quantity and the expedition date as DatumVyroby.
                Dim polFsSarza = New tPolFsSarza(uowInt) With {
                    .PolFS = lPolFS,
                    .Sarza = oPolExpedicie.KartaSarza.Sarza,
                    .Vydaj_mj = oPolExpedicie.KartaSarza.Stav,
                    .DatumVyroby = expedicia.Datum
                }

                ' The linked batch state decides whether an order line exists. Each order line is
                ' collected only once, even when several items point to it.
                Dim otherStrana = polFsSarza.KartaSarzaStav
                If otherStrana.DeleniePol.ObjednavkaPol IsNot Nothing Then
                    'mozem mat naviazanu objednavku
                    'ak je naviazana a fakturacna suma zostatku vychadza 0.. tak sa treba vratit k tejto objednavke a tu ukoncit
                    'ale teraz nebudem davat pre pohyb x objednavok ale len jednu
                    If zoznamOPFkNapojeniu.Contains(otherStrana.DeleniePol.ObjednavkaPol) = False Then zoznamOPFkNapojeniu.Add(otherStrana.DeleniePol.ObjednavkaPol)
                End If

            Next

            ' Setting DokladDL before the commit is what makes GenerujDL skip this expedition on
            ' later runs.
            expedicia.DokladDL = docVE

            ' The collected lines are grouped by their DokladODPFV. Each distinct order is
            ' attached once, with the Oids of only its own lines collected here.
            For Each f In (From o In zoznamOPFkNapojeniu Select o.DokladODPFV).Distinct.ToList
                'Doplnim do FA pohybu polozky objednavok aj s DL.. potencionalne aj vratky
                Dim zozPolOpf As New ArrayList((From p In zoznamOPFkNapojeniu.Where(Function(p) p.DokladODPFV Is f).Select(Function(p) p.Oid)).ToList)

                docVE.PriradObjednavku(f,
                                       zozPolOpf,
                                       False,
                                       False,
                                       eSposobNapojeniaObj.CelaObjednavka,
                                       eSposobOceneniaPoloziekObj.podla_zaznamu,
                                       eSposobUplateniaZliav.PodlaOBJ,
                                       Nothing,
                                       False,
                                       Nothing,
                                       False,
                                       False)

            Next


            'ulozenie
            uowInt.CommitChanges()

        End Using


    End Sub


    ''' <summary>
    ''' The highlight condition is added before the base styling runs.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        ZvyraznitNeplatneTypy()
        MyBase.SetRowStyle()
    End Sub

    ''' <summary>
    ''' The 0.01 threshold treats tiny differences as zero. A Saldo.Poslane of 0.005 leaves the row
    ''' plain, while -0.02 colors the whole row.
    ''' </summary>
    Public Sub ZvyraznitNeplatneTypy()
        Dim Pod As String
        Pod = String.Format("Abs(Saldo.Poslane)>=0.01")

        ' SetRowStyle can run many times, and this guard stops the same condition from being added
        ' to FormatConditions again.
        If UzJeConditionExpresion(Pod) = True Then
            Exit Sub
        End If

        Dim DatazqQueryStiluNeplatny As New DevExpress.XtraGrid.StyleFormatCondition
        With DatazqQueryStiluNeplatny
            .Expression = Pod
            .ApplyToRow = True
            .Appearance.BackColor = Color.FromArgb(&HD1, &HFF, &HFF)
            .Appearance.Options.UseBackColor = True
            .Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        End With
        GridView.FormatConditions.Add(DatazqQueryStiluNeplatny)
    End Sub


    ''' <summary>
    ''' Keys in the combo list are the eDelenieStav values plus 10, which leaves key 0 free for "all
    ''' states".
    ''' </summary>
    Public Class VyberStavuDeleniaHelper
        Inherits ToolbarComboHelper

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            ' Key 0 clears the filter. Any other key has 10 subtracted, so key 10 maps back to
            ' eDelenieStav.none.
            Dim lStav As eDelenieStav = CType(lToolbarComboItem.Kluc, eDelenieStav)
            If lStav = 0 Then
                CriteriaVyber = Nothing
                Exit Sub
            End If
            lStav = CType(CInt(lStav) - 10, eDelenieStav)
            ' Only four states produce a Stav filter; any other state leaves CriteriaVyber as
            ' Nothing, which shows every row.
            Select Case lStav
                Case eDelenieStav.none
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("{0} =?", "Stav"), eDelenieStav.none)
                Case eDelenieStav.NaDLSpracuje
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("{0} =?", "Stav"), eDelenieStav.NaDLSpracuje)
                Case eDelenieStav.NaDLBazeCreated
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("{0} =?", "Stav"), eDelenieStav.NaDLBazeCreated)
                Case eDelenieStav.NaDLOdoslane
                    CriteriaVyber = CriteriaOperator.Parse(String.Format("{0} =?", "Stav"), eDelenieStav.NaDLOdoslane)

                Case Else
                    CriteriaVyber = Nothing
            End Select
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim lTyp As Type = GetType(eDelenieStav)
            ' The public static fields of an enum type are its members, so each state becomes one
            ' entry that shows its description text.
            Dim lFieldInfos = lTyp.GetFields(Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public)
            Dim lToolbarItem As TypStavuDeleniaItem

            lToolbarItem = New TypStavuDeleniaItem() With {
                    .Nazov = "Všetky stavy",
                    .Kluc = 0
                }
            Zoznam.Add(lToolbarItem.Kluc, lToolbarItem)


            For Each lFieldInfo In lFieldInfos
                Dim lValue = CType(lFieldInfo.GetValue(Nothing), eDelenieStav)
                Dim lText = Retazce.GetEnumDescription(lValue)

                lToolbarItem = New TypStavuDeleniaItem() With {
                    .Nazov = lText,
                    .Kluc = CInt(lValue) + 10
                }
                Zoznam.Add(lToolbarItem.Kluc, lToolbarItem)
            Next

        End Sub


        ''' <summary>
        ''' ToString returns Nazov, so the combo shows that text for the item.
        ''' </summary>
        Private Class TypStavuDeleniaItem
            Inherits ToolbarComboItem

            Public Nazov As String = String.Empty

            Public Overrides Function ToString() As String
                Return Nazov
            End Function

        End Class

    End Class

    Public Class VyberDatumHelper
        Inherits ToolbarCheckedComboHelper
        ''' <summary>
        ''' This text stands in when no period is checked.
        ''' </summary>
        Protected Overrides Property PrazdnyText As String = "Všetky obdobia"

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        End Sub

        ''' <summary>
        ''' Each checked period adds one date function on Datum, combined with Or. Checking Dnes and
        ''' Zajtra gives IsOutlookIntervalToday(Datum) Or IsOutlookIntervalTomorrow(Datum).
        ''' </summary>
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()
            Dim formatstring As String
            Dim cr As CriteriaOperator = Nothing
            If VybraneKluce Is Nothing Then
                CriteriaVyber = Nothing
            Else
                For Each i As eDatumUloha In VybraneKluce
                    If i = eDatumUloha.Včera Then
                        formatstring = "IsOutlookIntervalYesterday(" & "Datum" & ")"
                        ' The first time through, cr is Nothing, and CriteriaOperator.Or skips
                        ' null operands, so only the new condition is kept.
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.dnes Then
                        formatstring = "IsOutlookIntervalToday(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.zajtra Then
                        formatstring = "IsOutlookIntervalTomorrow(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.TentoTýždeň Then
                        formatstring = "IsThisWeek(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.MinulýTýždeň Then
                        formatstring = "IsOutlookIntervalLastWeek(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.BudúciTýždeň Then
                        formatstring = "IsOutlookIntervalNextWeek(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.TentoMesiac Then
                        formatstring = "IsThisMonth(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.MinulýMesiac Then
                        formatstring = "IsLastMonth(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    ElseIf i = eDatumUloha.BudúciMesiac Then
                        formatstring = "IsNextMonth(" & "Datum" & ")"
                        cr = CriteriaOperator.Or(CriteriaOperator.Parse(formatstring), cr)
                    End If
                Next
                ' The result is combined with Or with whatever CriteriaVyber the base
                ' NastavCriteria left. An unmatched key adds nothing, and if nothing matches, cr
                ' stays Nothing.
                CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, cr)
            End If
        End Sub

        ''' <summary>
        ''' Items are added in display order. Value is the text shown, and Tag holds the eDatumUloha
        ''' key that NastavCriteria compares against.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim lItem = New CheckedListBoxItem With {.Value = "Včera", .Tag = eDatumUloha.Včera}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Dnes", .Tag = eDatumUloha.dnes}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Zajtra", .Tag = eDatumUloha.zajtra}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Minulý týždeň", .Tag = eDatumUloha.MinulýTýždeň}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Tento týždeň", .Tag = eDatumUloha.TentoTýždeň}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Budúci týždeň", .Tag = eDatumUloha.BudúciTýždeň}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Minulý mesiac", .Tag = eDatumUloha.MinulýMesiac}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Tento mesiac", .Tag = eDatumUloha.TentoMesiac}
            Zoznam.Add(lItem)

            lItem = New CheckedListBoxItem With {.Value = "Budúci mesiac", .Tag = eDatumUloha.BudúciMesiac}
            Zoznam.Add(lItem)


        End Sub
        ''' <summary>
        ''' ToString returns Nazov, so a list showing this item displays that text.
        ''' </summary>
        Private Class KategoriaItem
            Inherits ToolbarComboItem

            Public Nazov As String = String.Empty
            Public Oid As Guid = Guid.Empty

            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class

    End Class

End Class

End Namespace
