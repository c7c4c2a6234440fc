' Provides a grid panel over production results with two added features: a custom footer summary
' for the defect rate, and generation of goods-receipt documents from the marked rows. The
' defect-rate summary is computed from the footer summaries of the "Dobre" and "Zle" columns.
' GenerujPrijemku filters the marked results and picks a document type, then VytvorPE builds one
' document and PriradObjednavku adds one item per result. Each result records its item Oids and
' the quantity already received. With Option Compare Text, string comparisons in this file ignore
' case.
Option Compare Text

Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridbjVysledkyVyroby
    Inherits ObneDor.Fw.Win.uPanelGrid
    ''' <summary>
    ''' Set from the Yes/No answer in Vymaz, which is the only place that reads it.
    ''' </summary>
    Private vymazat As Boolean

    ''' <summary>Objekt - editovaný (focus)</summary>
    Public Overloads ReadOnly Property EditVysledok As tBjVysledokVyroby
        Get
            If Me.FocusedObject Is Nothing Then Return Nothing
            ' CType throws InvalidCastException if the focused object is of another type.
            Return CType(FocusedObject, tBjVysledokVyroby)
        End Get
    End Property

    Public Overrides Sub PoInit()
        MyBase.PoInit()
    End Sub

#Region "Decimal2"

    ''' <summary>
    ''' Click handler of the footer-menu "Chybovosť" item. It always targets the "Chybovost" column,
    ''' whatever column was clicked. A Custom summary type makes the grid call
    ''' GridView_CustomSummaryCalculate, and each click appends one more summary item.
    ''' </summary>
    Private Sub MyMenuItem(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim gc As New DevExpress.XtraGrid.GridColumnSummaryItem
        gc.SummaryType = SummaryItemType.Custom
        gc.FieldName = "Chybovost"
        gc.DisplayFormat = "Chybovosť: {0:n2}"
        Me.GridView.Columns("Chybovost").Summary.Add(gc)
    End Sub


    Dim Dobre As Double
    Dim Zle As Double
    ''' <summary>
    ''' Holds the result between the Start and Finalize stages of the custom summary.
    ''' </summary>
    Dim Chybovost As Double

    Private Sub GridView_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView.CustomSummaryCalculate
        If e.SummaryProcess = CustomSummaryProcess.Start Then
            ' Resetting at Start means the total is 0 when the division below is skipped.
            Chybovost = 0 'start
        End If
        If e.SummaryProcess = CustomSummaryProcess.Finalize Then
            If CType(e.Item, GridColumnSummaryItem).FieldName = "Chybovost" Then
                ' Divides only when good plus bad is nonzero, so a 0/0 case keeps the 0 set at
                ' Start. For example, Dobre 90 and Zle 10 give 100*10/100 = 10, shown as
                ' "Chybovosť: 10.00". This relies on the other two column summaries already having
                ' their values.
                If CDec(Me.GridView.Columns("Dobre").SummaryItem.SummaryValue) + CDec(Me.GridView.Columns("Zle").SummaryItem.SummaryValue) <> 0 Then
                    Chybovost = 100 * CDec(Me.GridView.Columns("Zle").SummaryItem.SummaryValue) / (CDec(Me.GridView.Columns("Dobre").SummaryItem.SummaryValue) + CDec(Me.GridView.Columns("Zle").SummaryItem.SummaryValue))
                End If
                e.TotalValue = Chybovost
            End If
        End If
    End Sub

    Private Sub GridView_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles GridView.PopupMenuShowing
        If e.MenuType = GridMenuType.Summary Then
            Dim menu As GridViewFooterMenu = TryCast(e.Menu, GridViewFooterMenu)
            ' The check mark shows only when the column's summary is Custom and tagged
            ' "Chybovost".
            Dim IsSelected As Boolean = (e.HitInfo.Column.SummaryItem.SummaryType = SummaryItemType.Custom) AndAlso Object.Equals("Chybovost", e.HitInfo.Column.SummaryItem.Tag)
            Dim ChybovostItem As DXMenuItem = New DevExpress.Utils.Menu.DXMenuCheckItem("Chybovosť", IsSelected, Nothing, AddressOf MyMenuItem)
            ChybovostItem.Tag = e.HitInfo.Column
            ' Enables every standard footer entry before appending the extra item, so every
            ' summary type can be chosen on any column.
            For Each Polozka As DXMenuItem In menu.Items
                Polozka.Enabled = True
            Next
            menu.Items.Add(ChybovostItem)
        End If
    End Sub

#End Region

#Region "generovanie príjemiek"

    Private Sub BarButtonItemGenerovat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovat.ItemClick
        GenerujPrijemku()
    End Sub

    Private Sub GenerujPrijemku()
        Dim KDe As String = "Generovanie príjemiek"
        ' A Nothing result ends the operation without a message.
        Dim Vybrane = DajOznacene(KDe, "Generovať", Nothing, False, True, False, False, eTypVyberu.Standard)
        If Vybrane Is Nothing Then Exit Sub

        Dim DokTyp As tDokladTyp = Nothing
        ' The document type is looked up by movement-type code. The IcoPelvinoCZ setting is tried
        ' first when it is filled in, and code "150" is the fallback. If neither is found, the
        ' user is warned and nothing is generated.
        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IcoPelvinoCZ.IsNotEmpty Then
            DokTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ?", NameOf(tDokladTyp.TypPohybu), NameOf(tTypPohybu.Kod)), CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.IcoPelvinoCZ))
        End If
        If DokTyp Is Nothing Then DokTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}.{1} = ?", NameOf(tDokladTyp.TypPohybu), NameOf(tTypPohybu.Kod)), ("150")))
        If DokTyp Is Nothing Then
            Info.Vystraha("Nie je zadaný typ dokaldu!")
            Exit Sub
        End If

        If Vybrane.Count = 0 Then
            ' nic neoznacil - dame vystrahu a koniec
            Info.Vystraha("Nie sú vybrané žiadne záznami!")
            Exit Sub
        End If

        ' vybrane vysledky zo vzorky bez vygenerovanej prijemky a kde prijem a dobre sa nerovnaju
        Dim vysledky = (From x As tBjVysledokVyroby In Vybrane Where (x.OidDokladov.IsEmpty OrElse Not x.Dobre = x.PrijemNaSklad) AndAlso Not x.Dobre = 0 Select x).ToList
        If vysledky.Count = 0 Then
            Info.Vystraha("Označené výsledky už majú vygenerovanú príjemku, alebo majú nulové množstvo dobrých kusov!")
            Exit Sub
        End If

        Info.OknoList.ShowInTaskbar = True 'aby sa oknoList zobrazilo v paneli uloh
        Application.DoEvents() 'uvolni thread
        Cursor = Cursors.WaitCursor 'zmeni kurzor mysi na presypacie hodiny
        ' Opens the message list that the loops below and PriradObjednavku write into.
        ' ListShowDialog shows it at the end.
        Info.ListInicializacia(KDe, "Zoznam skontrolovaných výsledkov:", True, Integer.MinValue, Integer.MaxValue) 'otvori zoznam
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen 'aby sa otvoril priamo v strede obrazovky
        Info.OknoList.ShowInTaskbar = True 'aby sa oknoList zobrazilo v paneli uloh
        Application.DoEvents() 'urvolni thread

        ' Results that were fully received are only reported as warnings. Zero-good results are
        ' reported as critical and get no item.
        For Each vysledok As tBjVysledokVyroby In (From x As tBjVysledokVyroby In Vybrane Where x.OidDokladov.IsNotEmpty AndAlso x.Dobre = x.PrijemNaSklad).ToList
            Info.ListRiadokPridat(ErrorType.Warning, String.Format("Pre výsledok výroby k plánu {0}, z dňa {1} už bola vygenerovaná príjemka.", vysledok.Plan.Vyrobok.Katalog.CisloNazov, vysledok.Plan.Datum), String.Empty)
        Next
        For Each vysledok As tBjVysledokVyroby In (From x As tBjVysledokVyroby In Vybrane Where x.Dobre = 0).ToList
            Info.ListRiadokPridat(ErrorType.Critical, String.Format("Pre výsledok výroby k plánu {0}, z dňa {1} nebola vygenerovaná príjemka, pretože bolo vyrobených 0 dobrých kusov.", vysledok.Plan.Vyrobok.Katalog.CisloNazov, vysledok.Plan.Datum), String.Empty)
        Next
        ' All qualifying results go into a single receipt document. RefreshGrid then reloads the
        ' changed quantities and links.
        If Not vysledky Is Nothing Then VytvorPE(vysledky, DokTyp)

        RefreshGrid()
        Info.ListShowDialog(False)
        Cursor = Cursors.Default
    End Sub

    Public Overrides Sub Vymaz()
        ' Confirmation is asked only when the result is already linked to receipt items. Declining
        ' leaves the record in place.
        If Me.EditVysledok.OidDokladov.IsNotEmpty Then
            vymazat = Info.Yn("K výsledku je vygenerovaná interná príjemka, chcete výsledok vymazať?")
            If Not vymazat Then Exit Sub
        End If
        MyBase.Vymaz()
    End Sub

    ''' <summary>
    ''' Builds one receipt with DL set and FA cleared for the application's own organization, and
    ''' fills it through PriradObjednavku. It then validates the Uow: on success it commits, and on
    ''' failure it shows the broken rules, rolls back and returns Nothing.
    ''' </summary>
    Public Function VytvorPE(lzoznam As List(Of tBjVysledokVyroby), pTyp As tDokladTyp) As tDokladPI
        Dim PI = New tDokladPI(Uow)
        PI.Organizacia = CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(Uow)
        PI.Typ = pTyp
        PI.DL = True
        PI.FA = False

        PI.Oid = Guid.NewGuid
        VytvorPE = PI
        PriradObjednavku(VytvorPE, lzoznam, pTyp)
        '                                                                                                   vytvori novu PE
        If Uow.Validacia Then
            Uow.CommitChanges() 'potvrdi transakciu
        Else
            SpolFun.ZobrazitPorusenePravidla(Uow, "") 'ak existuju nejake chybove hlasky tak sa zobrazia
            Uow.RollbackTransaction()
            Return Nothing
        End If
        VytvorPE = PI
    End Function

    ''' <summary>
    ''' Results without a plan or product are skipped silently, and no item is created for them.
    ''' </summary>
    Public Sub PriradObjednavku(PI As tDokladPI, Vysledky As List(Of tBjVysledokVyroby), pTyp As tDokladTyp)
        ' vysledky
        For Each x As tBjVysledokVyroby In Vysledky
            ' len ak je priradeny k zakazke - potom bude k dispozicii 
            Dim PF As New tPolFS(Uow)
            If Not x.Plan Is Nothing AndAlso Not x.Plan.Vyrobok Is Nothing Then
                PF.DokladFS = PI
                PF.SkladKarta = x.Plan.Vyrobok
                PF.Oid = Guid.NewGuid

                ' When Sklad or any earlier link is Nothing, the null-propagated Boolean? is
                ' Nothing and If treats it as False. In that case the catalogue purchase price is
                ' used.
                If x.Plan?.Vyrobok?.Sklad?.Neviazany Then
                    PF.CenaBezDph = x.Plan.Vyrobok.CenaNakupBezDph
                Else
                    PF.CenaBezDph = x.Plan.Vyrobok.Katalog.CenaNakupBezDph
                End If

                Dim polozky As List(Of Guid)
                If x.OidDokladov.IsNotEmpty Then
                    Info.ListRiadokPridat(ErrorType.Warning, String.Format("Pre výsledok výroby k plánu {0}, z dňa {1} bola vygenerovaná nová príjemka, pretože došlo k zmene dobrých kusov.", x.Plan.Vyrobok.Katalog.CisloNazov, x.Plan.Datum))
                    ' OidDokladov is a semicolon-separated list of item Guids. The new item's Oid
                    ' is appended, so "a;b" becomes "a;b;c".
                    polozky = x.OidDokladov.Split(";").Select(Function(d) Guid.Parse(d)).ToList
                Else
                    Info.ListRiadokPridat(ErrorType.Information, String.Format("Pre výsledok výroby k plánu {0}, z dňa {1} bola vygenerovaná nová príjemka.", x.Plan.Vyrobok.Katalog.CisloNazov, x.Plan.Datum))
                    polozky = New List(Of Guid)
                End If
                polozky.Add(PF.Oid)
                ' Only the difference is received. With Dobre 50 and PrijemNaSklad 40 the item
                ' gets 10, and PrijemNaSklad becomes 50, so the result stops qualifying. If Dobre
                ' fell below the received amount, the difference is negative, for example 30 − 40
                ' = −10.
                PF.Prijem_mj = x.Dobre - x.PrijemNaSklad
                PF.Prijem = x.Dobre - x.PrijemNaSklad
                x.OidDokladov = String.Join(";", polozky.ConvertAll(Function(y) y.ToString).ToArray)
                x.PrijemNaSklad = x.PrijemNaSklad + PF.Prijem_mj

                PI.Polozky.Add(PF)
                ' Each result is saved and committed here, inside the loop, before VytvorPE
                ' validates and commits the document.
                x.SaveAndCommit()
            End If
        Next
    End Sub

#End Region

#Region "Pultmajstra"

    ''' <summary>
    ''' Set by the caller. When True, edit forms work in this panel's unit of work.
    ''' </summary>
    Public PultMajstra As Boolean

    Private Sub uPanelGridbjVysledkyVyroby_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles MyBase.PredEditFormCreate
        ' robi sa pri Edit(copy) - moze sa prepojit na inu UOW, a prebit nastavenie - Commit na false(vyhneme sa nechcenemu ukladaniu)
        If PultMajstra Then
            ' Sharing the Uow with Commit False keeps edit-form changes pending in this panel's
            ' Uow instead of saving them from the form.
            EDP.UseMyUow = True
            EDP.Commit = False
            EDP.Uow = Uow
        End If
    End Sub

#End Region

End Class
End Namespace
