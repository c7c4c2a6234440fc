' Adds chosen e-mail contacts to a mailing or a distribution list. PridatAdresatov shows a
' selection dialog of communication numbers and passes each selected row to one of two writers,
' depending on the panel mode. In FreeRows mode, ZapisAdresuDoZoznamuGrid creates link objects in
' a separate unit of work that is committed every 100 rows. In the other mode,
' ZapisAdresuDoZoznamu adds them through the panel's own unit of work and data source without
' committing. Both writers skip contacts already linked to the parent and pick the link type by
' whether the parent is a tMailing.
Option Compare Text
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace Global.ObneDor.SelneRix.Win
'--- Trieda obsahuje metody pre kreovanie mailingov ---
Public Class Mailingy

    '--- pridanie komunikacneho cisla ako adresy do zoznamu mailingov alebo distribucneho zoznamu ---
    Public Shared Sub PridatAdresatov(ByVal panel As uPanelGrid)
        Dim frm As frmVyberZGridu
        Dim MsgResult As DialogResult
        Dim A() As Integer
        Dim lKomCislo As tKomunikacneCislo
        Dim ZoznamUzVZozname As Object
        Dim Uow As UnitOfWorkSelneRix
        Dim ParentObject As XPObjectObneDor
        Dim I As Integer
        Dim cnt As Integer

        ' In FreeRows mode the parent is taken from the focused row of the parent panel's grid, so
        ' addresses go to whichever list that grid has focused when the command runs.
        If panel.Rezim = ePanelRezim.FreeRows Then
            '--- vyhladanie iba pre ciselko ---
            panel.ParentObject = panel.ParentPanel.GridControl.MainView.GetRow(CType(panel.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        '--- VYBER Z GRIDU - v rezime vyberu bez panela ----
        frm = New frmVyberZGridu((GetType(tKomunikacneCislo)), panel.Uow, panel.oAplikaciaWin,
                                 CriteriaOperator.Parse("[TypCisla.TypID] = ?", 4),
                                 Nothing, 0D)

        frm.Text = MLString.ml_string(2321, "Výber mailových adries:")

        frm.UPanelGridVyber.BarButtonItemVyber1.Caption = MLString.ml_string(2322, Global.ObneDor.EcoSun.Win.My.Resources.Resources.Pro_Mailingy_VybratOznacene)

        ' The dialog was opened with panel.Uow and lists only communication numbers whose
        ' TypCisla.TypID equals 4; ShowDialog blocks until the user confirms or cancels.
        MsgResult = frm.ShowDialog

        Select Case MsgResult
            Case DialogResult.OK
                ' GetSelectedRows returns row handles, not objects; each handle is turned back
                ' into a tKomunikacneCislo with GetRow inside the loops below.
                A = frm.UPanelGridVyber.GridView.GetSelectedRows()
                If A Is Nothing Then
                    Exit Sub
                End If

                ' Not binds tighter than And here, so the test reads (mode is not FreeRows) And
                ' (more than 100 rows). Answering No ends the method before anything is written.
                If Not panel.Rezim = ePanelRezim.FreeRows And A.Length > 100 Then
                    If Info.Yn(Global.ObneDor.EcoSun.Win.My.Resources.Resources.Pro_Mailingy_PriViacAko100ZaznamochJePreferovaneIchPridavatV) Then
                    Else
                        Exit Sub
                    End If

                End If

                AplikaciaWin.AktualizujProgress(Global.ObneDor.EcoSun.Win.My.Resources.Resources.Pro_Mailingy_PridavamAdresatovDoZoznamu,
                                             String.Empty, A.Length.ToString, -1, False, False)
                I = 0
                If panel.Rezim = ePanelRezim.FreeRows Then
                    cnt = 0
                    ' A separate unit of work lets additions be committed in batches apart from
                    ' the panel's session. The parent is reloaded into it by Oid so that the
                    ' parent and the new link objects share one session.
                    Uow = New UnitOfWorkSelneRix(panel.oAplikaciaData)
                    If Not panel.ParentObject Is Nothing Then
                        ParentObject = Uow.GetObjectByKey(panel.ParentObject.GetType, panel.ParentObject.Oid)
                    Else
                        '--- panel zatial nema asociovany parent objekt, pripraveny na zapisanie ---
                        Exit Sub
                    End If
                    '--- ------
                    For Each rowHandle As Integer In A
                        ' The check runs before cnt is incremented, so it fires at the start of
                        ' the 101st, 201st and later rows. For 250 rows, commits happen before
                        ' rows 101 and 201, and the last 50 are committed after the loop. After
                        ' each commit the session is replaced and the parent reloaded, because
                        ' objects from the disposed session cannot be used with the new one.
                        If cnt = 100 Then
                            AplikaciaWin.AktualizujProgress(Global.ObneDor.EcoSun.Win.My.Resources.Resources.Pro_Mailingy_ZapisujemAdresatovDoZoznamu,
                            A.Length.ToString & " / " & I.ToString, String.Empty, I, False, False)
                            Uow.CommitChanges()
                            Uow.Dispose()
                            Uow = Nothing
                            Uow = New UnitOfWorkSelneRix(panel.oAplikaciaData)

                            ParentObject = Uow.GetObjectByKey(panel.ParentObject.GetType, panel.ParentObject.Oid)
                            cnt = 0
                            AplikaciaWin.AktualizujProgress(Global.ObneDor.EcoSun.Win.My.Resources.Resources.Pro_Mailingy_PridavamAdresatovDoZoznamu,
                                                              A.Length.ToString & " / " & I.ToString, String.Empty, I, False, False)
                        End If
                        cnt += 1

                        lKomCislo = CType(frm.UPanelGridVyber.GridView.GetRow(rowHandle), tKomunikacneCislo)
                        ' The contact is fetched again by Oid in the current batch session;
                        ' ZapisAdresuDoZoznamuGrid creates the link in lAdresa.Uow, so this puts
                        ' the link in the batch session.
                        lKomCislo = Uow.GetObjectByKey(Of tKomunikacneCislo)(lKomCislo.Oid)

                        I += 1

                        ZapisAdresuDoZoznamuGrid(panel, lKomCislo, ParentObject)
                    Next
                    ' Commits the last, possibly partial batch. The panel's data source and the
                    ' parent are then reloaded so they show rows written through the other
                    ' session.
                    Uow.CommitChanges()

                    panel.GridView.DataSource.Reload()
                    ParentObject.DeepReload(False)
                    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -2, False, False)
                    AplikaciaWin.SplashClose(False)
                Else
                    '--- klasicky rezim, poziadavky su v gride ako free rows ---
                    For Each rowHandle As Integer In A
                        ' Here the contact is used as it comes from the dialog grid, and the panel
                        ' grid's data source is the collection checked for duplicates. Nothing is
                        ' committed, so changes stay pending in panel.Uow.
                        lKomCislo = CType(frm.UPanelGridVyber.GridView.GetRow(rowHandle), tKomunikacneCislo)
                        I += 1
                        AplikaciaWin.AktualizujProgress(lKomCislo.Cislo,
                                                   A.Length.ToString & " / " & I.ToString,
                                                   String.Empty, I, False, False)
                        ZapisAdresuDoZoznamu(panel, lKomCislo, panel.GridView.DataSource)
                    Next
                    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -2, False, False)
                    AplikaciaWin.SplashClose(False)
                End If
            Case DialogResult.Cancel
                Exit Sub
        End Select
        frm.Dispose()
    End Sub

    '--- pridanie komnikacneho cisla ako adresy do zoznamu mailingov alebo distribucneho zoznamu ----
    Public Shared Sub ZapisAdresuDoZoznamu(ByVal panel As uPanelGrid, ByVal lAdresa As tKomunikacneCislo,
                                           ByVal AdresaUzVZozname As Object)
        ' AdresaUzVZozname is late bound: any object with a settable Filter and a Count works.
        ' Filtering it to the contact and finding zero rows is the duplicate test, so an address
        ' already present is skipped silently.
        Dim lZoznamMailov As tMailZoznam

        AdresaUzVZozname.Filter = CriteriaOperator.Parse("[MailKontakt] = ?", lAdresa)
        If AdresaUzVZozname.Count = 0 Then
            ' Any parent that is not a tMailing is cast to tDistribucnyZoznam, so another type
            ' raises InvalidCastException.
            If panel.ParentObject.GetType Is GetType(tMailing) Then
                '--- pridanie do zoznamu mailingov priamo cez datasource, nakolko existuje prepojenie na platny objekt v databaze ---
                lZoznamMailov = New tMailZoznam(panel.Uow)
                lZoznamMailov.Stav = EnumStavMailingu.Pripravené
                lZoznamMailov.WriteLog = False
                lZoznamMailov.MailKontakt = lAdresa
                CType(panel.ParentObject, tMailing).ZoznamMailov.Add(lZoznamMailov)
                ' Mailing rows are added both to the parent's collection and to the panel data
                ' source, so the grid shows them at once. The distribution-list branch adds only
                ' to the parent's collection.
                panel.DataSource.Add(lZoznamMailov)
            Else
                '--- pridanie do distribucneho zoznamu, existuje prepojenie na platny objekt v databaze ---
                Dim lZoznamMailov2 As tDistribucnyZoznamMail

                lZoznamMailov2 = New tDistribucnyZoznamMail(CType(panel.Uow, UnitOfWorkSelneRix))
                lZoznamMailov2.WriteLog = False
                lZoznamMailov2.MailKontakt = lAdresa
                CType(panel.ParentObject, tDistribucnyZoznam).ZoznamMailov.Add(lZoznamMailov2)

            End If
        End If
        ' The filter is cleared on every call, whether or not a row was added, so the grid shows
        ' all rows again.
        AdresaUzVZozname.Filter = Nothing
        AdresaUzVZozname = Nothing
    End Sub

    '--- pridanie komnikacneho cisla ako adresy do zoznamu mailingov alebo distribucneho zoznamu ----
    Public Shared Sub ZapisAdresuDoZoznamuGrid(ByVal panel As uPanelGrid, ByVal lAdresa As tKomunikacneCislo,
                                           ByVal ParentObject As XPObjectObneDor)
        ' The duplicate lookup runs in lAdresa's session by parent Oid and contact. The caller
        ' must pass a parent loaded in that same session, because the new link references it.
        Dim lZoznamMailov As XPObjectObneDor

        If ParentObject.GetType Is GetType(tMailing) Then
            '--- pridanie do zoznamu mailingov priamo cez datasource, nakolko existuje prepojenie na platny objekt v databaze ---
            lZoznamMailov = lAdresa.Uow.FindObject(Of tMailZoznam)(CriteriaOperator.Parse("Mailing.Oid =? and MailKontakt.Oid = ?",
                                                                             ParentObject.Oid, lAdresa.Oid))
        Else
            '--- pridanie do distribucneho zoznamu, existuje prepojenie na platny objekt v databaze ---
            lZoznamMailov = lAdresa.Uow.FindObject(Of tDistribucnyZoznamMail)(CriteriaOperator.Parse("DistribucnyZoznam.Oid =? and MailKontakt = ?",
                                                                             ParentObject.Oid, lAdresa))
        End If
        If lZoznamMailov Is Nothing Then
            ' The link is attached by setting its reference to the parent rather than by adding to
            ' a collection, and nothing goes into a data source. The caller commits and reloads.
            If ParentObject.GetType Is GetType(tMailing) Then
                Dim zoznamMailov As tMailZoznam
                '--- pridanie do zoznamu mailingov priamo cez datasource, nakolko existuje prepojenie na platny objekt v databaze ---
                zoznamMailov = New tMailZoznam(lAdresa.Uow) With {
                    .Stav = EnumStavMailingu.Pripravené,
                    .MailKontakt = lAdresa
                }
                zoznamMailov.WriteLog = False
                zoznamMailov.Mailing = CType(ParentObject, tMailing)
            Else
                Dim lZoznamMailov2 As tDistribucnyZoznamMail

                lZoznamMailov2 = New tDistribucnyZoznamMail(lAdresa.Uow)
                lZoznamMailov2.MailKontakt = lAdresa
                lZoznamMailov2.WriteLog = False

                lZoznamMailov2.DistribucnyZoznam = CType(ParentObject, tDistribucnyZoznam)
            End If
        End If
        lZoznamMailov = Nothing
    End Sub

End Class
End Namespace
