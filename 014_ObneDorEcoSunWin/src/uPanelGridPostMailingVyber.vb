' Lets a user build and edit the addressee list of a postal mailing shown in this grid panel.
' Addressees can be picked from organizations, establishments or persons in a multi-select dialog.
' Each pick becomes a new tPostAdresat, which PridajAdresata adds to the parent tPostMailing only
' when it has an address and no identical addressee already exists. Every handler first refreshes
' ParentObject from the parent panel's focused row when the panel is in Novy mode. The panel and
' the dialogs share Uow, so edits are committed through the same unit of work. Option Compare Text
' makes string comparisons here case-insensitive, including the report-name Select Case and the
' "*" prefix test.
Option Compare Text

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Public Class uPanelGridPostMailingVyber
    Private Sub BarButtonVyberOrganizacie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVyberOrganizacie.ItemClick
        ' In Novy mode the mailing is taken from the parent grid's focused row, so PridajAdresata
        ' casts the right object to tPostMailing.
        If Me.Rezim = ePanelRezim.Novy Then
            Me.ParentObject = Me.ParentPanel.GridControl.MainView.GetRow(CType(Me.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Dim selRows As Integer()
        ' The dialog lists tOrganizacia rows in the panel's own Uow, so the picked objects can be
        ' assigned to new addressees without crossing sessions.
        Dim frm As New frmVyberZGridu(GetType(tOrganizacia), Uow, Me.oAplikaciaWin, Nothing, Nothing, 0D)

        frm.Text = ml_string(2450, "Výber poštových adries organizácii:")
        frm.UPanelGridVyber.BarButtonItemVyber1.Caption = ml_string(2322, My.Resources.Pro_Mailingy_VybratOznacene)
        ' Only this dialog turns on checkbox row selection; the establishment and person dialogs
        ' keep their default selection mode.
        frm.UPanelGridVyber.CheckBoxRowSelect = True
        Select Case frm.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                selRows = CType(frm.UPanelGridVyber.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetSelectedRows
                If selRows IsNot Nothing Then
                    ' For each picked organization, its postal address and main person are copied
                    ' when present; an organization without a postal address yields an addressee
                    ' that PridajAdresata discards.
                    For Each RowHandle In selRows
                        Dim vybratyObjekt As tOrganizacia = CType(CType(frm.UPanelGridVyber.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetRow(RowHandle), tOrganizacia)
                        Dim newAdresat As New tPostAdresat(Me.Uow)
                        newAdresat.Organizacia = vybratyObjekt
                        If vybratyObjekt.PostovaAdresa IsNot Nothing Then
                            newAdresat.Adresa = vybratyObjekt.PostovaAdresa
                        End If
                        If vybratyObjekt.HlavnaOsoba IsNot Nothing Then
                            newAdresat.Osoba = vybratyObjekt.HlavnaOsoba
                        End If
                        Me.PridajAdresata(newAdresat)
                    Next
                    ' Only in Novy mode are the additions committed and the grid's source
                    ' reloaded; in other modes they stay pending in Uow.
                    If Me.Rezim = ePanelRezim.Novy Then
                        Me.Uow.CommitChanges()
                        CType(Me.GridView, DevExpress.XtraGrid.Views.Base.BaseView).DataSource.Reload()
                    End If
                Else
                    Exit Sub
                End If
            Case System.Windows.Forms.DialogResult.Cancel
                Exit Sub
        End Select
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Works like the organization picker, but the addressee also records the establishment and the
    ''' establishment's own organization.
    ''' </summary>
    Private Sub BarButtonVyberPrevadzky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVyberPrevadzky.ItemClick
        Dim newAdresat As tPostAdresat

        If Me.Rezim = ePanelRezim.Novy Then
            Me.ParentObject = Me.ParentPanel.GridControl.MainView.GetRow(CType(Me.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Dim selRows As Integer()
        Dim frm As New frmVyberZGridu(GetType(tPrevadzka), Uow, Me.oAplikaciaWin, Nothing, Nothing, 0D)

        frm.Text = ml_string(2451, "Výber poštových adries prevádzok:")
        frm.UPanelGridVyber.BarButtonItemVyber1.Caption = ml_string(2322, My.Resources.Pro_Mailingy_VybratOznacene)
        Select Case frm.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                selRows = CType(frm.UPanelGridVyber.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetSelectedRows
                If selRows IsNot Nothing Then
                    For Each RowHandle In selRows
                        Dim vybratyObjekt As tPrevadzka = CType(CType(frm.UPanelGridVyber.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetRow(RowHandle), tPrevadzka)
                        newAdresat = New tPostAdresat(Me.Uow)
                        newAdresat.Prevadzka = vybratyObjekt
                        newAdresat.Organizacia = vybratyObjekt.Organizacia
                        If vybratyObjekt.PostovaAdresa IsNot Nothing Then
                            newAdresat.Adresa = vybratyObjekt.PostovaAdresa
                        End If
                        If vybratyObjekt.HlavnaOsoba IsNot Nothing Then
                            newAdresat.Osoba = vybratyObjekt.HlavnaOsoba
                        End If
                        Me.PridajAdresata(newAdresat)
                    Next
                    If Me.Rezim = ePanelRezim.Novy Then
                        Me.Uow.CommitChanges()
                        CType(Me.GridView, DevExpress.XtraGrid.Views.Base.BaseView).DataSource.Reload()
                    End If
                Else
                    Exit Sub
                End If
            Case System.Windows.Forms.DialogResult.Cancel
                Exit Sub
        End Select
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Works like the other pickers, except that the person becomes the addressee's Osoba and the
    ''' address falls back when the person has none.
    ''' </summary>
    Private Sub BarButtonVyberOsoby_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVyberOsoby.ItemClick
        Dim vybratyObjekt As tOsoba
        Dim newAdresat As tPostAdresat

        If Me.Rezim = ePanelRezim.Novy Then
            Me.ParentObject = Me.ParentPanel.GridControl.MainView.GetRow(CType(Me.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Dim selRows As Integer()
        Dim frm As New frmVyberZGridu(GetType(tOsoba), Uow, Me.oAplikaciaWin, Nothing, Nothing, 0D)

        frm.Text = ml_string(2452, "Výber poštových adries osôb:")
        frm.UPanelGridVyber.BarButtonItemVyber1.Caption = ml_string(2322, My.Resources.Pro_Mailingy_VybratOznacene)
        Select Case frm.ShowDialog()
            Case System.Windows.Forms.DialogResult.OK
                selRows = CType(frm.UPanelGridVyber.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetSelectedRows
                If selRows IsNot Nothing Then
                    For Each RowHandle In selRows
                        vybratyObjekt = CType(CType(frm.UPanelGridVyber.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetRow(RowHandle), tOsoba)
                        newAdresat = New tPostAdresat(Me.Uow)
                        ' Establishment and organization are copied from the person first, because
                        ' the address fallback below reads them from newAdresat.
                        newAdresat.Prevadzka = vybratyObjekt.Prevadzka
                        newAdresat.Organizacia = vybratyObjekt.Organizacia
                        ' Address priority is the person's own, then the establishment's, then the
                        ' organization's. The organization is consulted only when the person has
                        ' no establishment. For example, a person with no address whose
                        ' establishment also has none ends with no address and is dropped, even if
                        ' the organization has one.
                        If vybratyObjekt.PostovaAdresa IsNot Nothing Then
                            newAdresat.Adresa = vybratyObjekt.PostovaAdresa
                        Else
                            If newAdresat.Prevadzka IsNot Nothing Then
                                If newAdresat.Prevadzka.PostovaAdresa IsNot Nothing Then
                                    newAdresat.Adresa = newAdresat.Prevadzka.PostovaAdresa
                                End If
                            Else
                                If Not IsNothing(newAdresat.Organizacia) Then
                                    If newAdresat.Organizacia.PostovaAdresa IsNot Nothing Then
                                        newAdresat.Adresa = newAdresat.Organizacia.PostovaAdresa
                                    End If
                                End If
                            End If
                        End If
                        newAdresat.Osoba = vybratyObjekt
                        Me.PridajAdresata(newAdresat)
                    Next
                    If Me.Rezim = ePanelRezim.Novy Then
                        Me.Uow.CommitChanges()
                        CType(Me.GridView, DevExpress.XtraGrid.Views.Base.BaseView).DataSource.Reload()
                    End If
                Else
                    frm.Dispose()
                    Exit Sub
                End If
            Case System.Windows.Forms.DialogResult.Cancel
                frm.Dispose()
                Exit Sub
        End Select
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Handles only the address-label report. It prints through TlacRPT and clears the ByRef name,
    ''' so the caller gets Nothing back for this report. Any other name passes through unchanged.
    ''' </summary>
    Public Overrides Sub PripravTlac(ByRef reportName As String, ByVal lenReport As Boolean, Optional lenOzna As Boolean = False)
        Select Case reportName
            Case "rptAdresneStitkyZwf3658"
                Me.TlacRPT("rptAdresneStitkyZwf3658", True, lenOzna)

                reportName = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Adds an addressee to the parent mailing unless it has no address or an equal one already
    ''' exists. Equality means all five fields match: mailing, organization, establishment, person
    ''' and address.
    ''' </summary>
    Private Sub PridajAdresata(newAdresat As tPostAdresat)
        If newAdresat.Adresa Is Nothing Then
            Exit Sub
        End If
        ' ParentObject must already hold a tPostMailing; the handlers refresh it in Novy mode
        ' before calling here.
        Dim masterObjekt As tPostMailing = CType(Me.ParentObject, tPostMailing)

        Dim coll As New XPCollectionSun(Me.Uow, CType(Me.ParentObject, tPostMailing).Adresati)
        ' A null organization, establishment or person is passed as a parameter like any other
        ' value. So picking the same organization twice matches the first addressee and adds
        ' nothing.
        coll.Filter = CriteriaOperator.Parse("[PostMailing] = ? AND [Organizacia] = ? AND [Prevadzka] = ? AND [Osoba] = ? AND [Adresa] = ?", masterObjekt, newAdresat.Organizacia, newAdresat.Prevadzka, newAdresat.Osoba, newAdresat.Adresa)

        If coll.Count = 0 Then ' neexistuje adresat
            masterObjekt.Adresati.Add(newAdresat)

            ' The addressee goes both into the mailing's collection, which persists the link, and
            ' into the panel's DataSource, so it shows in the grid without a reload.
            Me.DataSource.Add(newAdresat)
        End If

        coll = Nothing
        masterObjekt = Nothing
    End Sub

    ''' <summary>
    ''' Sets or extends the note on every selected addressee row, using text entered in a small edit
    ''' dialog.
    ''' </summary>
    Private Sub BarButtonPoznamka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPoznamka.ItemClick
        If Me.Rezim = ePanelRezim.Novy Then
            Me.ParentObject = Me.ParentPanel.GridControl.MainView.GetRow(CType(Me.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Dim frm As New ZmenaTextEdit()

        frm.layTextEdit.Text = My.Resources.Pro_uPanelGridPostMailingVyber_Poznamka
        frm.Text = My.Resources.Pro_uPanelGridPostMailingVyber_PoznamkaKAdresatovi
        Dim rslt As System.Windows.Forms.DialogResult = frm.ShowDialog()
        If rslt = Windows.Forms.DialogResult.OK Then
            Dim selRows As Integer() = CType(Me.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetSelectedRows
            For Each RowHandle In selRows
                Dim adresat As tPostAdresat = CType(Me.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetRow(RowHandle)
                If adresat IsNot Nothing Then
                    ' Leading spaces are ignored when testing for the "*" prefix. With "*urgent"
                    ' the text after the asterisk is appended to the existing note; with "urgent"
                    ' the note is replaced.
                    If Strings.Left(frm.BTextEditVstup.Text.TrimStart(), 1) = "*" Then
                        adresat.Poznamka += frm.BTextEditVstup.Text.Substring(1)
                    Else
                        adresat.Poznamka = frm.BTextEditVstup.Text
                    End If
                    adresat.Save()
                End If
            Next
        End If
        ' The commit is outside the OK branch, so it also runs when the dialog is cancelled and
        ' flushes whatever else is pending in Uow.
        Me.Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Asks for confirmation and then clears only the person of each selected addressee. The
    ''' organization, establishment and address are kept.
    ''' </summary>
    Private Sub BarButtonOdstranitOsobu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonOdstranitOsobu.ItemClick
        If Not Fw.Win.Info.Yn({ml_string(2454, "Chcete skutočne odstrániť osoby z označených záznamov?")}) Then
            Exit Sub
        End If

        If Me.Rezim = ePanelRezim.Novy Then
            Me.ParentObject = Me.ParentPanel.GridControl.MainView.GetRow(CType(Me.ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Dim selRows As Integer() = CType(Me.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetSelectedRows
        For Each RowHandle In selRows
            Dim adresat As tPostAdresat = CType(Me.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetRow(RowHandle)
            If adresat IsNot Nothing Then
                adresat.Osoba = Nothing
                adresat.Save()
            End If
        Next
        Me.Uow.CommitChanges()
        ' Reloading the parent mailing after the commit brings the grid's addressee rows in line
        ' with the saved person changes.
        Me.Uow.Reload(Me.ParentObject, True)
    End Sub

    Public Sub New()
        Me.InitializeComponent()
        ' The setup is skipped in the designer, so the designer shows the inherited toolbar
        ' unchanged.
        If Not Systemove.IsDesignMode Then
            ' New, edit and copy are hidden and disabled because addressees are created only
            ' through the picker buttons.
            Me.BarButtonItemNovy.Visibility = BarItemVisibility.Never
            Me.BarButtonItemOprava.Visibility = BarItemVisibility.Never
            Me.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never

            Me.NovyDisabled = True
            Me.OpravaDisabled = True

            ' Merges this panel's toolbar into the main bar at position 1.
            Me.PridajPolozkyNaHlavnyBar(Me.BarPostMailingVyber, 1)

            ' Registers the label report under a display key; choosing it leads to PripravTlac
            ' with the report name given here.
            Me.PrintReports.Add("Adresné_štítky", New ObjektTlace("rptAdresneStitkyZwf3658", False, True))
        End If
    End Sub
End Class
