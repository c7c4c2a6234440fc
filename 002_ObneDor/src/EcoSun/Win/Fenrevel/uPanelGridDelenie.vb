' Shows a grid of tDelenie records, with toolbar filters by state and by date and actions that act
' on chosen records. Pressing F6 or the generate button opens FormVyberDeleniePrijemVydaj. The
' records are then chosen by DajOznaceneNaPV, and GenerujPohyby runs for each one in state Hotové.
' GenerujPohyby writes a VI and a PI document in a separate unit of work and moves the record to
' PrijatéNaSklad. The grid is then refreshed. The two nested helpers turn toolbar combo choices
' into CriteriaVyber, which the base panel uses.
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Grid panel for tDelenie records built on uPanelGrid. It adds document generation, a switch to
''' Hotové, bulk change and two toolbar filters.
''' </summary>
Public Class uPanelGridDelenie
    Inherits uPanelGrid

    ''' <summary>
    ''' Fills the state combo and builds the Stav criterion. It is created in PoInit, so it is
    ''' Nothing before that call.
    ''' </summary>
    Public VyberTypZavazku As VyberStavuDeleniaHelper
    ''' <summary>
    ''' Fills the date-period checked combo and builds the Datum criterion. It is also created in
    ''' PoInit.
    ''' </summary>
    Public VyberDatum As VyberDatumHelper

    ''' <summary>
    ''' The empty override replaces the base class handling of column sorting, so nothing extra runs
    ''' for this panel.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(column As GridColumn)

    End Sub

    ''' <summary>
    ''' The filter helpers are built and the toolbar items are made visible or hidden before
    ''' MyBase.PoInit runs.
    ''' </summary>
    Public Overrides Sub PoInit()
        VyberTypZavazku = New VyberStavuDeleniaHelper(Me, Me.BarEditItemTypZavazku)
        VyberDatum = New VyberDatumHelper(Me, Me.BarEditItemVyberDatumov)

        ' In design mode the functions submenu keeps whatever visibility the designer gave it.
        If Not Systemove.IsDesignMode Then
            BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        End If
        ' The bulk-change button is not offered when the panel is already open in Hromadne_zmeny
        ' mode.
        If Rezim <> ePanelRezim.Hromadne_zmeny Then
            BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
        End If

        ' The button that switches records to Hotové appears only when the panel is hosted on a
        ' GridDelenieHotove form.
        If Not TryCast(Me.ParentForm, GridDelenieHotove) Is Nothing Then
            BarButtonItemZmenitNaHotove.Visibility = BarItemVisibility.Always
        End If

        ' On a GridDelenieVyroba form the toolbar button is hidden. The F6 key handler below still
        ' calls GenerujPV there.
        If TypeOf ParentForm Is GridDelenieVyroba Then
            BarButtonItemGenerovatPV.Visibility = BarItemVisibility.Never
        End If

        MyBase.PoInit()
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only F6 pressed alone is handled. Ctrl, Alt or Shift with F6 does nothing here.
        If Not e.Control And Not e.Alt And Not e.Shift Then
            Dim key As Keys = e.KeyCode
            Select Case key
                Case Keys.F6
                    GenerujPV()
            End Select
        End If
    End Sub

    Private Sub BarButtonItemGenerovatPV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatPV.ItemClick
        GenerujPV()
    End Sub



    ''' <summary>
    ''' Asks for the two document types and the selection mode, gets the records, then generates
    ''' documents only for those in state Hotové. For example, if three records are chosen and one
    ''' is Hotové, only that one gets documents, and the success message still appears.
    ''' </summary>
    Private Sub GenerujPV()
        Dim formVybr As New FormVyberDeleniePrijemVydaj(oAplikaciaWin, FindForm(), Uow, Me)


        Dim vysledokEden = formVybr.ShowDialogSun(Me)

        ' Cancel ends the action. If either document type is missing, the user is warned and
        ' nothing is generated.
        If vysledokEden = DialogResult.Cancel Then
            Return
        ElseIf formVybr.TypPI Is Nothing OrElse formVybr.TypVI Is Nothing Then
            Info.Zakaz("Musí byť zadaný typ dokladu pre príjem aj výdaj")
        Else

            ' Nothing means DajOznaceneNaPV has already shown its own warning.
            Dim vyber As XPCollectionSun = DajOznaceneNaPV(formVybr)
            If vyber Is Nothing Then Return

            If Not vyber.Cast(Of tDelenie)().Where(Function(o) o.Stav = eDelenieStav.Hotové).Any Then
                Info.Zakaz("Žiadny z označených záznamov nie je v stave 'Hotové'")
            Else
                ' Each record is committed in its own unit of work by GenerujPohyby. A failure on
                ' a later record does not undo earlier ones.
                For Each delenie As tDelenie In vyber
                    If delenie.Stav <> eDelenieStav.Hotové Then
                        Continue For
                    End If
                    GenerujPohyby(delenie, formVybr.TypVI, formVybr.TypPI)
                Next
                ' The documents were committed outside the panel's Uow, so the grid is reloaded to
                ' show the new states.
                RefreshGrid()
                Info.Oznam("Doklady boli vygenerované")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the records to process, or Nothing after a warning. When BLookUpEditTypVyberu is 1,
    ''' it loads every ObjectType record with OznacX = "X" from Uow and ignores the grid selection.
    ''' Otherwise it takes the selected grid rows.
    ''' </summary>
    Public Function DajOznaceneNaPV(formvyber As FormVyberDeleniePrijemVydaj) As XPCollectionSun

        Dim oznacene As XPCollectionSun = Nothing

        Dim pocet = GridView.GetSelectedRows.Length
        Dim SQL As String = ""

        If CInt(formvyber.BLookUpEditTypVyberu.EditValue) = 1 Then
            oznacene = New XPCollectionSun(Uow, ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            If oznacene.Count > 0 Then
                pocet = oznacene.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
        Else
            ' The collection is built empty and filled by hand from the grid rows.
            oznacene = New XPCollectionSun(Uow, ObjectType, False)

            ' With no selected rows, the focused row is used as a one-item selection.
            If pocet = 0 Then
                oznacene.Add(GridView.GetRow(GridView.FocusedRowHandle))
                pocet = 1
            Else
                For Each i In GridView.GetSelectedRows()
                    oznacene.Add(GridView.GetRow(i))
                Next
                pocet = oznacene.Count
            End If

        End If

    Return oznacene

    End Function

    ''' <summary>
    ''' Builds one VI document and one PI document for the record in a fresh UnitOfWorkEcoSun. The
    ''' VI has one item for delenie.SkladKarta with RozdeleneSkutocneMnozstvo. The PI has one item
    ''' per distinct Vyrobok and one batch row per tDeleniePol.
    ''' </summary>
    Public Sub GenerujPohyby(delenie As tDelenie, typVI As tDokladTyp, typPI As tDokladTyp)


        Using uowPohyby As New UnitOfWorkEcoSun(oAplikaciaData)
            ' The record and every object passed in come from the panel's Uow. Each is re-fetched
            ' by Oid so that all objects linked here belong to uowPohyby.
            delenie = uowPohyby.GetObjectByOid(Of tDelenie)(delenie)

            Dim VI As New tDokladVI(uowPohyby)
            VI.DL = True
            VI.Typ = uowPohyby.GetObjectByOid(Of tDokladTyp)(typVI)

            VI.Datum = delenie.Datum
            ' GeneratorFaOid on both documents holds the Oid of the source record.
            VI.GeneratorFaOid = delenie.Oid

            Dim polozkaVI As New tPolFS(uowPohyby)
            polozkaVI.DokladFS = VI
            polozkaVI.SkladKarta = uowPohyby.GetObjectByOid(Of tKarta)(delenie.SkladKarta)
            polozkaVI.Vydaj_mj = delenie.RozdeleneSkutocneMnozstvo
            ' Vydaj is set to the same value as Vydaj_mj, and later Prijem to the same value as
            ' Prijem_mj.
            polozkaVI.Vydaj = polozkaVI.Vydaj_mj

            Dim PI As New tDokladPI(uowPohyby)
            PI.DL = True
            PI.Typ = uowPohyby.GetObjectByOid(Of tDokladTyp)(typPI)
            PI.Datum = delenie.Datum
            PI.GeneratorFaOid = delenie.Oid

            ' Maps each batch state to the storage position of its tDeleniePol. The positions are
            ' applied only after the first commit. Dictionary.Add throws if two items yield the
            ' same KartaSarzaStav object.
            Dim kartaSarzaStav As New Dictionary(Of tKartaStavSarza, tSkladovaPozicia)

            For Each polDelenia As tDeleniePol In delenie.Polozky

                ' Items with the same Vyrobok share one PI item. For example, two items of 5 and 3
                ' for one product give one PI item with Prijem_mj 8 and two batch rows of 5 and 3.
                Dim polozkaPI = (From p As tPolFS In PI.Polozky Where p.SkladKarta Is polDelenia.Vyrobok Select p).FirstOrDefault
                If polozkaPI Is Nothing Then
                    polozkaPI = New tPolFS(uowPohyby)
                End If

                polozkaPI.DokladFS = PI
                polozkaPI.SkladKarta = uowPohyby.GetObjectByOid(Of tKarta)(polDelenia.Vyrobok)
                polozkaPI.Prijem_mj += polDelenia.PlanovaneMnozstvo
                polozkaPI.Prijem = polozkaPI.Prijem_mj
                ' The product's catalog is flagged with MaSarze before a batch row is attached to
                ' its item.
                polozkaPI.SkladKarta.Katalog.MaSarze = True

                Dim Sarza As tPolFsSarza = New tPolFsSarza(uowPohyby)
                Sarza.PolFS = polozkaPI
                ' The batch number is the tDeleniePol Cislo, and its production date is the
                ' record's Datum.
                Sarza.Sarza = polDelenia.Cislo
                Sarza.Prijem_mj = polDelenia.PlanovaneMnozstvo
                Sarza.DatumVyroby = delenie.Datum

                Dim kluc As tKartaStavSarza = Sarza.KartaSarzaStav
                ' The batch state is linked back to the tDeleniePol that produced it.
                kluc.DeleniePol = polDelenia
                kartaSarzaStav.Add(kluc, uowPohyby.GetObjectByOid(Of tSkladovaPozicia)(polDelenia.SkladovaPozicia))
            Next

            ' The state changes to PrijatéNaSklad in the same commit as the documents. Because
            ' GenerujPV skips anything not Hotové, the record will not be generated again.
            delenie.Stav = eDelenieStav.PrijatéNaSklad
            uowPohyby.CommitChanges()

            ' Storage positions are written after the first commit and saved by a second commit.
            ' Keep this two-commit order when changing the method.
            For Each dvojica As KeyValuePair(Of tKartaStavSarza, tSkladovaPozicia) In kartaSarzaStav
                dvojica.Key.SkladovaPozicia = dvojica.Value
            Next
            uowPohyby.CommitChanges()
        End Using



    End Sub

    ''' <summary>
    ''' Opens the bulk-change dialog for this panel as a modal window and disposes it after it
    ''' closes.
    ''' </summary>
    Public Overrides Sub HromadnaZmena()
        Dim HZForm As New ObneDor.EcoSun.Win.HromadnaZmenaData(Me)
        HZForm.ShowDialog()
        HZForm.Dispose()

    End Sub

    ''' <summary>
    ''' Calls ZvyraznitNeplatneTypy before the base row styling.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        ZvyraznitNeplatneTypy()
        MyBase.SetRowStyle()
    End Sub

    Public Sub ZvyraznitNeplatneTypy()
    End Sub

    ''' <summary>
    ''' Lets the user pick records through DajOznacene and sets every one to Hotové in the panel's
    ''' Uow. It then commits and reloads the grid. No check is made on the current state.
    ''' </summary>
    Private Sub BarButtonItemZmenitNaHotove_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenitNaHotove.ItemClick
        Dim vyber = DajOznacene("Zmeniť stav na Hotové", "Zmeniť", Nothing, False, False, False, False, eTypVyberu.Standard)
        If vyber Is Nothing Then
            Return
        End If

        vyber.Cast(Of tDelenie)().ToList.ForEach(Sub(o) o.Stav = eDelenieStav.Hotové)
        Uow.CommitChanges()

        RefreshGrid()
    End Sub

    ''' <summary>
    ''' State filter combo. Item keys are the eDelenieStav value plus 10, and key 0 means "Všetky
    ''' stavy". NastavCriteria subtracts 10 again. For example, key 12 turns back into state value 2
    ''' and then into "Stav = ?" with that state.
    ''' </summary>
    Public Class VyberStavuDeleniaHelper
        Inherits ToolbarComboHelper

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

            ' Key 0 clears the criterion. For any other key, 10 is removed to recover the state.
            Dim stav As eDelenieStav = CType(CInt(lToolbarComboItem.Kluc), eDelenieStav)
            If stav <> 0 Then
                stav = CType(stav - 10, eDelenieStav)
            Else
                CriteriaVyber = Nothing
                Return
            End If

            Select Case stav
                Case eDelenieStav.Plánované
                    CriteriaVyber = CriteriaOperator.Parse([String].Format("{0} =?", "Stav"), eDelenieStav.Plánované)
                Case eDelenieStav.Zaradené
                    CriteriaVyber = CriteriaOperator.Parse([String].Format("{0} =?", "Stav"), eDelenieStav.Zaradené)
                Case eDelenieStav.Hotové
                    CriteriaVyber = CriteriaOperator.Parse([String].Format("{0} =?", "Stav"), eDelenieStav.Hotové)
                Case eDelenieStav.PrijatéNaSklad
                    CriteriaVyber = CriteriaOperator.Parse([String].Format("{0} =?", "Stav"), eDelenieStav.PrijatéNaSklad)
                ' A state outside the four listed cases leaves no state filter.
                Case Else
                    CriteriaVyber = Nothing
            End Select
        End Sub

        ''' <summary>
        ''' Adds the "all" entry, then one entry per enum member. Public static fields of an enum
        ''' type are its members, so every state appears with its description text as the label.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim typStavu As Type = GetType(eDelenieStav)
            Dim fieldInfo As System.Reflection.FieldInfo() = typStavu.GetFields(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static)

            Dim Item As TypStavuDeleniaItem = New TypStavuDeleniaItem()
            Item.Nazov = "Všetky stavy"
            Item.Kluc = 0
            Me.Zoznam.Add(Item.Kluc, Item)

            For Each p As System.Reflection.FieldInfo In fieldInfo
                Dim stav As eDelenieStav = p.GetValue(Nothing)
                Dim nazovStavu As String = ObneDor.Fw.Base.Retazce.GetEnumDescription(stav)

                Item = New TypStavuDeleniaItem()
                Item.Nazov = nazovStavu
                Item.Kluc = stav + 10
                Me.Zoznam.Add(Item.Kluc, Item)
            Next
        End Sub
        ''' <summary>
        ''' Combo entry for one state. toString returns Nazov, so the combo shows the label.
        ''' </summary>
        Private Class TypStavuDeleniaItem
            Inherits ToolbarComboItem

            Public Nazov As String

            Public Sub New()
                MyBase.New()
                Me.Nazov = String.Empty             ' Default values
            End Sub

            Public Overrides Function toString() As String

                Return Nazov
            End Function

        End Class

    End Class

    ''' <summary>
    ''' Date filter over Datum with multiple checks. Each checked period adds one date function, and
    ''' they are joined with OR.
    ''' </summary>
    Public Class VyberDatumHelper
        Inherits ToolbarCheckedComboHelper

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
        End Sub

        ''' <summary>
        ''' VybraneKluce Nothing means no date filter. Otherwise noveKriteria starts as Nothing and
        ''' each recognised period is ORed in. For example, checking Včera and Dnes gives
        ''' IsOutlookIntervalToday(Datum) OR IsOutlookIntervalYesterday(Datum).
        ''' </summary>
        Public Overrides Sub NastavCriteria()
            MyBase.NastavCriteria()

            Dim noveKriteria As CriteriaOperator = Nothing

            If VybraneKluce Is Nothing Then
                CriteriaVyber = Nothing
            Else
                For Each Item As eDatumUloha In VybraneKluce

                    If Item = eDatumUloha.Včera Then  ' Vcera 
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsOutlookIntervalYesterday(Datum)"), noveKriteria)
                    ElseIf Item = eDatumUloha.Dnes Then    ' Dnes
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsOutlookIntervalToday(Datum)"), noveKriteria)
                    ElseIf Item = eDatumUloha.Zajtra Then    ' Zajtra
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsOutlookIntervalTomorrow(Datum)"), noveKriteria)

                    ElseIf Item = eDatumUloha.TentoTýždeň Then    ' Tento tyzden
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsThisWeek(Datum)"), noveKriteria)
                    ElseIf Item = eDatumUloha.MinulýTýždeň Then    ' Minuly tyzden
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsOutlookIntervalLastWeek(Datum)"), noveKriteria)
                    ElseIf Item = eDatumUloha.BudúciTýždeň Then    ' Buduci tyzden
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsOutlookIntervalNextWeek(Datum)"), noveKriteria)

                    ElseIf Item = eDatumUloha.TentoMesiac Then    ' Tento mesiac
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsThisMonth(Datum)"), noveKriteria)
                    ElseIf Item = eDatumUloha.MinulýMesiac Then    ' Minuly mesiac
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsLastMonth(Datum)"), noveKriteria)
                    ElseIf Item = eDatumUloha.BudúciMesiac Then    ' Buduci mesiac
                        noveKriteria = CriteriaOperator.Or(CriteriaOperator.Parse("IsNextMonth(Datum)"), noveKriteria)
                    End If

                Next

                ' The date conditions are ORed with whatever CriteriaVyber the base call left, not
                ' ANDed.
                CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, noveKriteria)
            End If

        End Sub
        Protected Overrides Property PrazdnyText As String = "Všetky obdobia"

        ''' <summary>
        ''' Adds the nine periods in display order. Value is the shown text and Tag carries the
        ''' eDatumUloha tested in NastavCriteria.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim checkedItem As New DevExpress.XtraEditors.Controls.CheckedListBoxItem

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Včera"
            checkedItem.Tag = eDatumUloha.Včera
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Dnes"
            checkedItem.Tag = eDatumUloha.Dnes
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Zajtra"
            checkedItem.Tag = eDatumUloha.Zajtra
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Minulý týždeň"
            checkedItem.Tag = eDatumUloha.MinulýTýždeň
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Tento týždeň"
            checkedItem.Tag = eDatumUloha.TentoTýždeň
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Budúci týždeň"
            checkedItem.Tag = eDatumUloha.BudúciTýždeň
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Minulý mesiac"
            checkedItem.Tag = eDatumUloha.MinulýMesiac
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Tento mesiac"
            checkedItem.Tag = eDatumUloha.TentoMesiac
            Zoznam.Add(checkedItem)

            checkedItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            checkedItem.Value = "Budúci mesiac"
            checkedItem.Tag = eDatumUloha.BudúciMesiac
            Zoznam.Add(checkedItem)

        End Sub

        ''' <summary>
        ''' Combo item with a name and a Guid. Its toString returns Nazov.
        ''' </summary>
        Private Class KategoriaItem

            Inherits ToolbarComboItem

            Public Nazov As String
            Public Oid As New Guid

            Public Sub New()
                MyBase.New()
                Nazov = String.Empty
            End Sub

            Public Overrides Function toString() As String

                Return Nazov
            End Function

        End Class

    End Class

End Class


End Namespace
