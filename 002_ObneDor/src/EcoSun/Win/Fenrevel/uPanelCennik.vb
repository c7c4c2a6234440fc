' Provides the price list (tCennik) grid panel: a toolbar validity filter, forwarding of focus
' changes, and bulk operations on the price lists. VyberPlatnostCennikaHelper turns the selected
' combo key into CriteriaVyber; PoInit must create it before the base initialisation runs. Bulk
' add and bulk delete both open one UnitOfWorkEcoSun, ask the user to mark price lists with
' DajOznacene, let them pick rows in a multi-select frmVyberZGridu, then commit and refresh. The
' other buttons open dialogs or imports and refresh afterwards. With Option Compare Text, string
' comparisons in this file ignore case, so a key "n" would also match "N".
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.ComponentModel
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelCennik
    Inherits uPanelGrid

    ''' <summary>
    ''' Typed view of oAplikaciaData, passed to the Pelnolor import, which expects the Ecosun data
    ''' context.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return oAplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Focused grid row as a price list, or Nothing when no row is focused; ImportPelnolor reads
    ''' its Oid.
    ''' </summary>
    Private ReadOnly Property EditCennik As tCennik
        Get
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return FocusedObject
            End If
        End Get
    End Property


    ''' <summary>
    ''' Fills the validity combo with three items (NaplnZoznam) and maps the chosen item's key to a
    ''' grid criterion (NastavCriteria).
    ''' </summary>
    Private Class VyberPlatnostCennikaHelper
        Inherits ToolbarComboHelper

        Private Class StavCennikaItem
            Inherits ToolbarComboItem
            Public Nazov As String
            Public Sub New()
                Me.Nazov = String.Empty
            End Sub

            Public Overrides Function ToString() As String
                Return Me.Nazov
            End Function
        End Class

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

            Dim newCriteria As CriteriaOperator = Nothing

            ' "P" matches lists that are Platný, or Platný_Od_Do with today inside
            ' DatumOd..DatumDo, both ends included. "N" is the negation of the same expression.
            ' Any other key, such as "VSETKY", leaves newCriteria as Nothing, so no filter
            ' applies. Example: a Platný_Od_Do list whose DatumDo was yesterday fails the P test
            ' and shows under N. Now.Date drops the time part, so a DatumDo equal to today still
            ' counts as valid.
            Select Case lToolbarComboItem.Kluc.ToString()

                Case "P", "N"    'aktuální, neplatné
                    newCriteria = CriteriaOperator.Parse(String.Format("({0} = ?) or ({1} = ? and {2} <= ? and {3} >= ?)", "Platnost", "Platnost", "DatumOd", "DatumDo"), tCennik.ePlatnost.Platný, tCennik.ePlatnost.Platný_Od_Do, Now.Date, Now.Date)
                    If lToolbarComboItem.Kluc.ToString() = "N" Then
                        newCriteria = newCriteria.Not()
                    End If
            End Select

            ' Set after the base call, so this value is the one left in CriteriaVyber.
            Me.CriteriaVyber = newCriteria

        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()

            Dim item As StavCennikaItem
            item = New StavCennikaItem With {.Nazov = "Všetky", .Kluc = "VSETKY"}
            ' These keys must match the strings tested in NastavCriteria; an unrecognised key
            ' falls through to no filter.
            Me.Zoznam.Add(item.Kluc, item)
            item = New StavCennikaItem With {.Nazov = "Platné", .Kluc = "P"}
            Me.Zoznam.Add(item.Kluc, item)
            item = New StavCennikaItem With {.Nazov = "Neplatné", .Kluc = "N"}
            Me.Zoznam.Add(item.Kluc, item)

        End Sub
    End Class

    ''' <summary>
    ''' Created only outside design mode, so it stays Nothing in the designer.
    ''' </summary>
    Private VyberPlatnostCennika As VyberPlatnostCennikaHelper

    Public Event CennikFocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
    Public Event RowStyle(sender As Object, e As RowStyleEventArgs)

    Private Sub uPanelCennik_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent CennikFocusedRowChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Toggling the filter raises the same event with Nothing as its arguments, so subscribers must
    ''' cope with e being Nothing.
    ''' </summary>
    Private Sub BarCheckItemFilter_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemFilter.ItemClick
        RaiseEvent CennikFocusedRowChanged(sender, Nothing)
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Only users with NezakazanyPristup on the "OasisPolozkyCennikov" agenda may run the bulk
        ' price change.
        If oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisPolozkyCennikov") <> eOpravnenieAgendaUzivatelPZ.NezakazanyPristup Then
            Info.Zakaz("Nemáte oprávnenie hromadne meniť ceny!")
            Exit Sub
        End If

        ZmenaCeny()
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Not binds tighter than And, so this means Alt pressed without Ctrl. Alt+F8 runs
        ' ZmenaCeny directly, without the permission check done by the toolbar button. Alt+J makes
        ' labels only while the labels button is enabled.
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Keys.F8
                    ZmenaCeny()
                Case Keys.J
                    If BarButtonItemEtikety.Enabled Then
                        RobEtikety()
                    End If
            End Select
        End If
    End Sub

    Private Sub ZmenaCeny()
        ' The third argument is False here and True in the BarButtonItemZmenaCienPodlaSadzieb
        ' handler; that flag is the only difference between the two entry points.
        Dim f = New FormZmenaCienAKopia(oAplikaciaWin, Me, False)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub BarButtonItemEtikety_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
        RobEtikety()
    End Sub

    Private Sub RobEtikety()
        Dim f As GridEtikety = New GridEtikety(oAplikaciaWin, Me)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Public Overrides Sub PoInit()
        If Not Systemove.IsDesignMode Then
            Me.VyberPlatnostCennika = New VyberPlatnostCennikaHelper(Me, Me.BarEditItemPlatnost)
        End If
        ' The Quatavia import button is shown only when the shared app flag is set.
        If oAplikaciaData.SpolocneAppData.Quatavia Then
            Me.BarImportIndividCennikQuatavia.Visibility = BarItemVisibility.Always
        Else
            Me.BarImportIndividCennikQuatavia.Visibility = BarItemVisibility.Never
        End If

        If oAplikaciaData.SpolocneAppData.Pelmevex = True Then btnImportOdDodavatelaPelnolor.Visibility = BarItemVisibility.Always Else btnImportOdDodavatelaPelnolor.Visibility = BarItemVisibility.Never

        ' The base initialisation runs last, after the filter helper exists and button visibility
        ' is settled.
        MyBase.PoInit()
    End Sub

    Private Sub BarButtonItemPridaniePol_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridaniePol.ItemClick
        If oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisPolozkyCennikov") <> eOpravnenieAgendaUzivatelPZ.NezakazanyPristup Then
            Info.Zakaz("Nemáte oprávnenie hromadne pridávať položky!")
            Exit Sub
        End If

        Using hsv As New UnitOfWorkEcoSun(oAplikaciaData)
            ' The marked price lists are loaded in hsv, so the new items created below share their
            ' session.
            Dim vyberlCennik = Me.DajOznacene("Hromadné pridanie položky", "Pridať položku", hsv, True, False, False, False)

            Dim vybrCenniky = vyberlCennik?.Cast(Of tCennik)()
            Using frm As New frmVyberZGridu(GetType(tKatalog), hsv, oAplikaciaWin) With {.Text = "Výber položiek z katalógu"}
                frm.UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"
                frm.UPanelGridVyber.Rezim = ePanelRezim.RezimMultiVyber
                frm.UPanelGridVyber.CheckBoxRowSelect = True
                ' If no price list is marked, the catalog picker is never shown and nothing
                ' changes.
                If vybrCenniky IsNot Nothing AndAlso vybrCenniky.Any Then
                    Select Case frm.ShowDialog()
                        Case Windows.Forms.DialogResult.OK
                            Dim vybrKatalogyIdaSadzba = VratVybraneKatalogy(frm)

                            ' Count is converted to Boolean here: zero or Nothing skips the write.
                            If vybrKatalogyIdaSadzba?.Count Then
                                SpolFun.WaitForStartApp(True, "Prebieha zápis nových položiek.", "ČP")
                                ' Collects the existing (Katalog, Cennik) Oid pairs, limited to
                                ' the marked price lists, so catalogs already present can be
                                ' skipped.
                                Dim pouziteKatalogy = ExtensionsQuery.WhereMemberInSequence((From p In hsv.Query(Of tCennikPolozka)()
                                                                                             Where p.Katalog IsNot Nothing AndAlso p.Cennik IsNot Nothing
                                                                                             Select Katalog = p.Katalog.Oid, Cennik = p.Cennik.Oid), Function(x) x.Cennik, vybrCenniky.Select(Function(c) c.Oid))?.ToList()

                                Dim noveKatalogy = From x In vybrCenniky
                                                   Select Cennik = x.Oid, Katalogy = vybrKatalogyIdaSadzba, Pouzite = pouziteKatalogy.Where(Function(k) k.Cennik = x.Oid).Select(Function(k) k.Katalog)

                                ' For each marked list, keeps only the selected catalogs it does
                                ' not yet contain. Example: lists A and B are marked and K1, K2
                                ' are picked; if A already holds K1, A receives only K2 while B
                                ' receives both.
                                Dim nepridane = noveKatalogy.Select(Function(n) New With {n.Cennik, .EsteNepridane = n.Katalogy.Where(Function(k) Not n.Pouzite.Contains(k.Item1))})

                                Dim pridajPolozky = Sub(c As tCennik)
                                                        ' ToList forces the lazy query, which is what
                                                        ' actually constructs the items in hsv. Application
                                                        ' logic is switched off; the VAT rate comes from the
                                                        ' catalog's percent, and only KatalogOid is set, not
                                                        ' the Katalog reference.
                                                        Dim nove = nepridane.Where(Function(p) p.Cennik = c.Oid).SelectMany(Function(x) x.EsteNepridane).Select(Function(p) New tCennikPolozka(hsv) With {.AplikacnaLogikaVypnuta = True, .DphSadzba = p.Item2, .Cennik = c, .KatalogOid = p.Item1, .Nazov = p.Item3})?.ToList()
                                                    End Sub

                                vybrCenniky.ForEach(pridajPolozky)

                                hsv.CommitChanges()

                                Dim cDClass As XPClassInfo = oAplikaciaData.DictionarySun.GetClassInfo(GetType(tCennikPolozka))
                                ' After the first commit, copies KatalogOid into the Katalog
                                ' column in SQL for every row whose KatalogOid is not the empty
                                ' Guid, across the whole table. This fills the references of the
                                ' rows just inserted.
                                hsv.ExecuteNonQuery($"update {cDClass.TableName} set Katalog=KatalogOid WHERE KatalogOid <> '{Guid.Empty.ToString}';")
                                hsv.CommitChanges()

                                SpolFun.WaitForStartApp(False, "PS", "ČP")
                                RefreshGrid()
                            End If
                        Case Windows.Forms.DialogResult.Cancel
                            Exit Sub
                    End Select
                End If

            End Using
        End Using
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If oAplikaciaData.AktualnyUzivatel.PristupAgendyCZV("OasisPolozkyCennikov", eOpravnenieAgendaCo.Odstranenie) <> eOpravnenieAgendaUzivatel.NezakazanyPristup Then
            Info.Zakaz("Nemáte oprávnenie hromadne odstraňovať položky!")
            Exit Sub
        End If

        Using hsv As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim vyberlCennik = Me.DajOznacene("Hromadné odstránenie položiek", "Odstrániť položky", hsv, True, False, False, False)
            Dim vybrCenniky = vyberlCennik?.Cast(Of tCennik)()
            ' A focused row is required because its Oid limits the picker to items of that one
            ' price list.
            Dim fokRow = GridView?.GetFocusedRow()

            If fokRow Is Nothing Then
                Info.Zakaz("Operáciu nie je možné vykonať!")
                Exit Sub
            End If

            Dim cennOid As CriteriaOperator = CriteriaOperator.Parse("Cennik.Oid = ?", fokRow.Oid)

            Using frm As New frmVyberZGridu(GetType(tCennikPolozka), hsv, oAplikaciaWin, cennOid) With {.Text = "Výber položiek z cenníka"}
                frm.UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"
                frm.UPanelGridVyber.Rezim = ePanelRezim.RezimMultiVyber
                frm.UPanelGridVyber.CheckBoxRowSelect = True
                If vybrCenniky IsNot Nothing AndAlso vybrCenniky.Any Then
                    Select Case frm.ShowDialog()
                        Case Windows.Forms.DialogResult.OK
                            ' The picked items are reduced to their catalog Oids, so the deletion
                            ' matches by catalog rather than by the picked rows themselves.
                            Dim vybrKatalogy = VratVybraneKatalogyPodlaCennikov(frm)
                            If vybrKatalogy?.Count Then
                                SpolFun.WaitForStartApp(True, "Prebieha zápis nových položiek.", "ČP")

                                ' Items of every marked price list whose catalog is among the
                                ' picked ones are deleted, not just those of the focused list.
                                ' Example: picking K1 from list A with A and B marked removes K1
                                ' from both.
                                Dim konkretnyPouzite As List(Of tCennikPolozka) = (From p In New XPQuery(Of tCennikPolozka)(hsv)
                                                                                   Where p.Katalog IsNot Nothing AndAlso p.Cennik IsNot Nothing AndAlso vybrCenniky.Contains(p.Cennik) AndAlso vybrKatalogy.Contains(p.Katalog.Oid))?.ToList

                                For Each pol In konkretnyPouzite
                                    ' Delete only marks each object in hsv; the commit below
                                    ' writes the deletions.
                                    pol.Delete()
                                Next

                                hsv.CommitChanges()

                                SpolFun.WaitForStartApp(False, "PS", "ČP")
                                RefreshGrid()
                            End If
                        Case Windows.Forms.DialogResult.Cancel
                            Exit Sub
                    End Select
                End If
            End Using

        End Using
    End Sub

    ''' <summary>
    ''' Returns one (Oid, VAT percent, name) tuple per picked catalog, using 0 when the catalog has
    ''' no DphSadzba. In multi-select mode it reads VybranyObjectMulti and returns an empty list if
    ''' nothing is checked; otherwise it reads the single VybranyObject.
    ''' </summary>
    Private Function VratVybraneKatalogy(formVyber As frmVyberZGridu) As List(Of (Guid, Decimal, String))
        Dim retKat As New List(Of (Guid, Decimal, String))

        If formVyber.UPanelGridVyber.JeMultiVyber Then
            If formVyber.UPanelGridVyber.VybranyObjectMulti IsNot Nothing AndAlso formVyber.UPanelGridVyber.VybranyObjectMulti.Count > 0 Then
                retKat = (From x As tKatalog In formVyber.UPanelGridVyber.VybranyObjectMulti
                          Select New ValueTuple(Of Guid, Decimal, String)(DirectCast(x, XPObjectBase).Oid, If(x.DphSadzba IsNot Nothing, x.DphSadzba.Percento, 0), x.Nazov)).ToList
            End If
        Else
            Dim vybrKatalog = CType(formVyber.UPanelGridVyber.VybranyObject, tKatalog)
            retKat.Add(New ValueTuple(Of Guid, Decimal, String)(DirectCast(vybrKatalog, XPObjectBase).Oid, If(vybrKatalog.DphSadzba IsNot Nothing, vybrKatalog.DphSadzba.Percento, 0), vybrKatalog.Nazov))
        End If

        Return retKat
    End Function

    ''' <summary>
    ''' Same selection rules as VratVybraneKatalogy, but returns the Katalog Oid of each picked
    ''' price list item.
    ''' </summary>
    Private Function VratVybraneKatalogyPodlaCennikov(formVyber As frmVyberZGridu) As List(Of Guid)
        Dim retKat As New List(Of Guid)

        If formVyber.UPanelGridVyber.JeMultiVyber Then
            If formVyber.UPanelGridVyber.VybranyObjectMulti IsNot Nothing AndAlso formVyber.UPanelGridVyber.VybranyObjectMulti.Count > 0 Then
                retKat = (From x As tCennikPolozka In formVyber.UPanelGridVyber.VybranyObjectMulti Select DirectCast(x.Katalog, XPObjectBase).Oid).ToList
            End If
        Else
            Dim vybrPol = CType(formVyber.UPanelGridVyber.VybranyObject, tCennikPolozka)
            retKat.Add(DirectCast(vybrPol.Katalog, XPObjectBase).Oid)
        End If

        Return retKat
    End Function


    Private Sub BarImportIndividCennikQuatavia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarImportIndividCennikQuatavia.ItemClick
        Dim form As New Global.ObneDor.SelneRix.Win.ImportDbf(oAplikaciaWin)
        form.ShowDialog()
        form.Dispose()
    End Sub

    Private Sub BarButtonItemZmenaCienPodlaSadzieb_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaCienPodlaSadzieb.ItemClick
        Dim f = New FormZmenaCienAKopia(oAplikaciaWin, Me, True)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnImportOdDodavatelaPelnolor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportOdDodavatelaPelnolor.ItemClick
        ImportPelnolor()
    End Sub

    Private Sub ImportPelnolor()
        ' The importer reports progress through the three AplikaciaWin progress bar methods passed
        ' in here.
        Dim importUtil As New ObneDor.EcoSun.Data.Fenrevel.PrepojeniePelnolor(Me.ADE, True) With {.FuncZobrazProgressbarZDatInit = New Action(Of String, Integer)(AddressOf AplikaciaWin.ProgressBarInit),
            .FuncZobrazProgressbarZDatUpdate = New Action(Of String, Integer)(AddressOf AplikaciaWin.ProgressBarUpdate), .FuncZobrazProgressbarZDatClose = New Action(AddressOf AplikaciaWin.ProgressBarClose)}
        ' Downloads products into the focused price list and returns a (success, message) tuple.
        Dim importJeOk = importUtil.StiahniProdukty(EditCennik.Oid)

        ' Clears the callbacks once the download returns, so the importer no longer holds the
        ' progress bar methods.
        importUtil.FuncZobrazProgressbarZDatInit = Nothing
        importUtil.FuncZobrazProgressbarZDatUpdate = Nothing
        importUtil.FuncZobrazProgressbarZDatClose = Nothing

        ' On success the grid is refreshed to show the imported rows; on failure the returned
        ' message is shown as a warning.
        If importJeOk.Item1 Then
            Info.Oznam("Stiahnutie úspešné")
            RefreshGrid()
        Else
            Info.Vystraha(importJeOk.Item2)
        End If
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ' Opens the validity change dialog for this panel and disposes it once the dialog closes.
        Dim f As New FormZmenaPlatnosti(oAplikaciaWin, Me)
        f.ShowDialog()
        f.Dispose()
    End Sub

End Class
End Namespace
