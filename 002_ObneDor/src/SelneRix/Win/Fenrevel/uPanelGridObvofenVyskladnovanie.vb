' Shows shipment documents (tDokladVE) in a grid and lets the user group them into numbered
' dispatch batches, take the focused document out of its batch, and mark chosen documents as ready
' for packing. A toolbar combo filters the grid: VyberObvofenDokladyHelper, built in PoInit, swaps
' in one of three criteria read from the hosting GridObvofenVyskladnovanie form. Every edit
' follows the same order: change the objects, call Uow.CommitChanges once, then RefreshGrid.
' Because of Option Compare Text, string comparisons here ignore case, including the combo-key
' Select Case.
Option Compare Text

Namespace SelneRix.Win.Fenrevel
    Public Class uPanelGridObvofenVyskladnovanie

        ''' <summary>
        ''' Set only in PoInit; it stays Nothing when PoInit returns early in design mode.
        ''' </summary>
        Private VyberDoklady As VyberObvofenDokladyHelper

        ''' <summary>
        ''' aktuálne zobrazený riadok pri gride režime (pozícia mysi)
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property EditDoklad() As ObneDor.EcoSun.Data.tDokladVE
            Get
                Dim pResult As ObneDor.EcoSun.Data.tDokladVE

                ' Linq data sources are read through the data helper; any other source reads the
                ' row at the focused row handle of the focused view.
                If Me.IsLinqDatasource Then
                    pResult = CType(Data.GetFocusedDataObject(Me.GridView), ObneDor.EcoSun.Data.tDokladVE)
                Else
                    ' The focused view must be a GridView, or this cast throws.
                    pResult = CType(GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), ObneDor.EcoSun.Data.tDokladVE)
                End If
                Return pResult
            End Get
        End Property

        Private Sub uPanelGridObvofenVyskladnovanie_Load(sender As Object, e As EventArgs) Handles Me.Load
            ' Design-time loading is skipped so the bar is not changed in the designer.
            If ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Return
            End If
            PridajPolozkyNaHlavnyBar(BarDavkaVyskladnovania, 2)
        End Sub

        Private Sub GridControl_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
            ' Only Ctrl+L with no Alt or Shift counts; PerformClick runs the same handler as
            ' clicking the packing button.
            If e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
                Select Case e.KeyCode
                    Case Keys.L
                        Me.BarButtonItemOdoslatNaBalenie.PerformClick()
                End Select
            End If
        End Sub

        Public Overrides Sub PoInit()
            If DesignMode Then
                Return
            End If
            ' The helper is built before MyBase.PoInit so it already exists while the base
            ' initialization runs.
            Me.VyberDoklady = New VyberObvofenDokladyHelper(Me, Me.BarEditItemStiahnuteDoklady)
            MyBase.PoInit()
        End Sub

        ''' <summary>
        ''' Vráti zoznam dokladov označených na zaradenie do dávky
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function VratZoznamDokladovDoDavky() As List(Of ObneDor.EcoSun.Data.tDokladVE)
            ' Returned empty when the dialog is cancelled or nothing is selected, which callers
            ' treat as "do nothing".
            Dim pResult As New List(Of ObneDor.EcoSun.Data.tDokladVE)

            ' The cast needs this panel to be hosted on a GridObvofenVyskladnovanie form. The
            ' criteria offer only undispatched documents without a batch, so a document cannot be
            ' pulled from another batch here.
            Dim pVyber As New ObneDor.Fw.Win.frmVyberZGridu(GetType(ObneDor.EcoSun.Data.tDokladVE), Uow, oAplikaciaWin, CType(FindForm, GridObvofenVyskladnovanie).CriteriaDokladyNevyskladneneBezDavky, Nothing, 0D)
            pVyber.Text = "Výber nevyskladnených dokladov bez dávky"
            pVyber.UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"
            ' Check-box row selection lets the user tick several documents at once.
            pVyber.UPanelGridVyber.CheckBoxRowSelect = True

            If Not pVyber.ShowDialog = DialogResult.OK Then
                Return pResult
            End If

            ' The dialog was given this panel's Uow, and DokladyZapisDavku edits these row objects
            ' and then commits that same Uow.
            Dim pRowsHandles As Integer() = pVyber.UPanelGridVyber.GridView.GetSelectedRows

            If pRowsHandles Is Nothing Then
                Return pResult
            End If

            For Each RowHandle As Integer In pRowsHandles
                pResult.Add(CType(pVyber.UPanelGridVyber.GridView.GetRow(RowHandle), ObneDor.EcoSun.Data.tDokladVE))
            Next

            Return pResult
        End Function

        ''' <summary>
        ''' Do dávky sa zapíše číslo dávky
        ''' </summary>
        ''' <param name="pDavka"></param>
        ''' <remarks></remarks>
        Private Sub DokladyZapisDavku(ByVal pDavka As Integer)

            ' An empty selection returns before any write, commit or message.
            Dim pVyberZoznamDoDavky As List(Of ObneDor.EcoSun.Data.tDokladVE) = VratZoznamDokladovDoDavky()
            If pVyberZoznamDoDavky.Count = 0 Then
                Return
            End If

            For Each pDoklad As ObneDor.EcoSun.Data.tDokladVE In pVyberZoznamDoDavky
                pDoklad.DavkaVyskladnenie = pDavka
            Next

            ' All documents are updated first and committed together in one call.
            Me.Uow.CommitChanges()
            Me.RefreshGrid()

            ' Chooses the Slovak plural form by count; for example, 3 documents put into batch 7
            ' give "3 doklady boli zaradené do dávky číslo 7.", and 5 or more use "dokladov".
            Select Case pVyberZoznamDoDavky.Count
                Case 0
                    Fw.Win.Info.Vystraha("Zaradenie do dávky neprebehlo!")
                Case 1
                    Fw.Win.Info.Oznam(String.Format("{0} doklad bol zaradený do dávky číslo {1}.", pVyberZoznamDoDavky.Count, pDavka))
                Case 2, 3, 4
                    Fw.Win.Info.Oznam(String.Format("{0} doklady boli zaradené do dávky číslo {1}.", pVyberZoznamDoDavky.Count, pDavka))
                Case Else
                    Fw.Win.Info.Oznam(String.Format("{0} dokladov bolo zaradených do dávky číslo {1}.", pVyberZoznamDoDavky.Count, pDavka))
            End Select

        End Sub


        ''' <summary>
        ''' Menu Dávka vyskladňovania / Nová
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub BarButtonItemDavkaNova_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDavkaNova.ItemClick
            ' The new number is the largest batch number across all documents plus one; if the
            ' highest is 12, the new batch is 13. It is only written if the user then picks
            ' documents, so a cancelled dialog uses up no number.
            Dim pNovaDavka As Integer = (From dok As ObneDor.EcoSun.Data.tDokladVE In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tDokladVE)(Me.Uow) Select dok.DavkaVyskladnenie).Max() + 1
            DokladyZapisDavku(pNovaDavka)
        End Sub

        ''' <summary>
        ''' Menu Dávka vyskladňovania / Pridať do dávky
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub BarButtonItemDavkaPridat_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDavkaPridat.ItemClick
            ' Without a focused document there is no batch to add to.
            If EditDoklad Is Nothing Then
                Return
            End If

            ' The chosen documents take the focused document's batch number; if that document has
            ' no batch (0), they are written 0 as well.
            DokladyZapisDavku(EditDoklad.DavkaVyskladnenie)
        End Sub

        ''' <summary>
        '''  Menu Dávka vyskladňovania / Vyradiť z dávky
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub BarButtonItemDavkaVyradit_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDavkaVyradit.ItemClick
            If EditDoklad Is Nothing Then
                Return
            End If
            ' Zero is the "no batch" value, so only the focused document leaves its batch.
            EditDoklad.DavkaVyskladnenie = 0
            Me.Uow.CommitChanges()
            Me.RefreshGrid()
        End Sub

        ''' <summary>
        ''' Zapne odoslanie na balenie
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub BarButtonItemOdoslatNaBalenie_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdoslatNaBalenie.ItemClick

            ' Nothing or an empty collection means the user chose no documents, so no state is
            ' changed.
            Dim pVybraneDoklady As Fw.Data.XPCollectionSun = DajOznacene("Odoslanie dokladov na balenie", "Odoslať", Nothing, False, False, False, False, Fw.Data.eTypVyberu.Standardny)
            If pVybraneDoklady Is Nothing OrElse pVybraneDoklady.Count = 0 Then
                Return
            End If

            For Each Doklad As ObneDor.EcoSun.Data.tDokladVE In pVybraneDoklady
                ' Each chosen document gets the ready-for-packing state; the commit below saves
                ' them all together.
                Doklad.StiahnutyScanStav = CType(ObneDor.EcoSun.Data.tDoklad.eStavStiahnutyScan.PripravenyNaZabalenieDL, ObneDor.EcoSun.Data.tDoklad.eStavStiahnutyScan)
            Next

            Uow.CommitChanges()
            RefreshGrid()
        End Sub

        ''' <summary>
        ''' Zmeniť stav - PEVE a Gilotina
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Private Sub BarButtonItemZmenaStavu_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaStavu.ItemClick
            ' The dialog receives this panel; the grid is refreshed after it closes, whatever the
            ' dialog result.
            Dim pFormZmena As New ServisPelvinoPEVE(oAplikaciaWin, Me)
            pFormZmena.ShowDialog()

            Me.RefreshGrid()
        End Sub

        #Region "Vyber Doklady"

        ''' <summary>
        ''' Vyberové navigačné tlačítka pre dokla
        ''' </summary>
        ''' <remarks></remarks>
        Private Class VyberObvofenDokladyHelper
            Inherits Fw.Win.ToolbarComboHelper

            ''' <summary>
            ''' Nothing when the panel is not hosted on a GridObvofenVyskladnovanie form;
            ''' NastavCriteria then does only the base work.
            ''' </summary>
            Private ReadOnly Okno As GridObvofenVyskladnovanie

            Public Sub New(ByVal lPanel As ObneDor.Fw.Win.uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
                MyBase.New(lPanel, lBarEditItemVyber)

                ' FindForm is read in the constructor, so the panel must already be on its form
                ' when PoInit runs, or Okno stays Nothing.
                If TypeOf Me.Panel.FindForm Is GridObvofenVyskladnovanie Then
                    Me.Okno = CType(Me.Panel.FindForm, GridObvofenVyskladnovanie)
                End If
            End Sub

            ''' <summary>
            ''' Metóda, ktorá sa volá po kliknutí v zozname na záznam
            ''' </summary>
            ''' <param name="lToolbarComboItem"></param>
            ''' <remarks></remarks>
            Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ObneDor.Fw.Win.ToolbarComboItem)
                ' The base handling runs first; the criteria for this grid are set only when the
                ' hosting form is known.
                MyBase.NastavCriteria(lToolbarComboItem)

                If Okno Is Nothing Then
                    Return
                End If

                ' The keys come from NaplnZoznam: "N" means not dispatched, "V" means dispatched,
                ' and "X" or any other key shows all documents.
                Select Case lToolbarComboItem.Kluc.ToString()
                    Case "N"
                        Me.CriteriaVyber = Okno.CriteriaDokladyNevyskladneneDavka
                    Case "V"
                        Me.CriteriaVyber = Okno.CriteriaDokladyVyskladneneDavka
                    Case Else
                        Me.CriteriaVyber = Okno.CriteriaDokladyVsetky
                End Select

                ' Refreshing applies the new CriteriaVyber to the grid at once.
                Me.Panel.RefreshGrid()
            End Sub


            ''' <summary>
            ''' Naplnenie zoznamu pre filter GI_STAVSTIAHNUSCANDOKL kvôli kontrole
            ''' </summary>
            ''' <remarks></remarks>
            Public Overrides Sub NaplnZoznam()
                ' After the base list is filled, three items are added in the order N, V, X, each
                ' stored under its own key.
                MyBase.NaplnZoznam()

                Dim pPolozka As StiahnuteDokladyItem

                pPolozka = New StiahnuteDokladyItem With {.Nazov = "Nevyskladnené", .Kluc = "N"}
                Zoznam.Add(pPolozka.Kluc, pPolozka)

                pPolozka = New StiahnuteDokladyItem With {.Nazov = "Vyskladnené", .Kluc = "V"}
                Zoznam.Add(pPolozka.Kluc, pPolozka)

                pPolozka = New StiahnuteDokladyItem With {.Nazov = "Všetky", .Kluc = "X"}
                Zoznam.Add(pPolozka.Kluc, pPolozka)
            End Sub

            Private Class StiahnuteDokladyItem
                Inherits Fw.Win.ToolbarComboItem

                ''' <summary>
                ''' ToString returns this name, so the combo shows the label and not the key.
                ''' </summary>
                Public Nazov As String = String.Empty

                Public Overrides Function ToString() As String
                    Return Me.Nazov
                End Function
            End Class

        End Class

        #End Region

        #Region "Vyber Dávok"

#End Region

    End Class
End Namespace
