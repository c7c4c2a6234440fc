' Shows a read-only grid window set up entirely from a parameters object passed to the public
' constructor. The Load handler turns off every editing path, then applies the caption, displayed
' columns, postfix and layout, and binds the collection to the grid panel last. Three buttons act
' only when their layout items are visible: change history, finding related deleted records, and
' restoring them. Restoring reuses the search, undeletes what it found, commits through the first
' selected record's unit of work with application logic switched off, and removes the selected
' rows from the grid. Option Compare Text makes `=` string comparisons here case-insensitive.
Option Compare Text

Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Orezana kopia GridBase ako pohlad bez typu.
''' </summary>
Public Class GridPrehlady

    ''' <summary>
    ''' Re-reads the grid's focused row handle on every access, so it always reflects the current
    ''' focus.
    ''' </summary>
    Private ReadOnly Property FocusedRow As Object
        Get
            Return UPanelGrid.GridView.GetRow(UPanelGrid.GridView.FocusedRowHandle)
        End Get
    End Property

    ''' <summary>
    ''' Every instance goes through here, so the form always starts display-only, before any
    ''' parameters are stored.
    ''' </summary>
    Private Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.RezimFormu = eFormRezim.DisplayOnly
    End Sub

    ''' <summary>
    ''' The parameters are only stored here and are read when the form loads.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, parametre As GridBezTypuParametre)
        Me.New(lAplikaciaWin)
        Me.Parametre = parametre
    End Sub

    Private Parametre As GridBezTypuParametre

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If AplikaciaWin.MainForm IsNot Nothing Then
            Me.Icon = AplikaciaWin.MainForm.Icon
        End If

        ' Without parameters there is nothing to show, so the form closes before any later step
        ' dereferences Parametre.
        If Me.Parametre Is Nothing Then
            Me.Close()
            Exit Sub
        End If

        'Zakazovanie editaci
        Me.UPanelGrid.NovyDisabled = True
        Me.UPanelGrid.OpravaDisabled = True
        Me.UPanelGrid.VymazDisabled = True
        Me.UPanelGrid.PozeranieDisabled = True
        Me.UPanelGrid.NieBaseGridDvojklik = True
        Me.UPanelGrid.NechcemNovyDvojklik = True
        Me.UPanelGrid.BarButtonItemRefresh.Enabled = False
        Me.UPanelGrid.NechcemEditEnter = True
        Me.UPanelGrid.BarButtonItemMenu.Enabled = False
        Me.UPanelGrid.BarButtonItemMenu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGrid.ZablokujRightClickMenuNaRiadkoch = True
        Dim buttonPozriDocklad As DevExpress.XtraBars.BarItem = Me.UPanelGrid.BarButtonItem1
        Dim typLayoutu = Me.Parametre.TypLayoutu
        ' String.Contains ignores Option Compare Text, so "PoDokladoch" must match case exactly to
        ' hide the BarButtonItem1 button.
        If Me.Parametre.TypLayoutu.Contains("PoDokladoch") Then
            buttonPozriDocklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' Tuple.Create builds a new tuple from the two items instead of sharing the parameter's
        ' instance.
        UPanelGrid.NedavajTypObjektuDoNazvuDCSuboru = Tuple.Create(Me.Parametre.NedavajTypObjektuDoNazvuDCSuboru.Item1, Me.Parametre.NedavajTypObjektuDoNazvuDCSuboru.Item2)

        ' The same flag is passed for both visibility arguments, so the bottom-row spacer and the
        ' three buttons appear or hide together.
        SetVisibility({BEmptySpaceItemSpodnyRiadok, layHistoriaZmien, layZobrazitSuvisiace, layObnovit}, Me.Parametre.ZobrazitButtonHistoriaZmien, Me.Parametre.ZobrazitButtonHistoriaZmien)

        'Nadpis
        Me.Text = Me.Parametre.Nadpis

        'ZobrazovaneStlpce
        Me.Parametre.Kolekcia.DisplayableProperties = String.Join(";", Me.Parametre.ZobrazovaneStlpce)

        'Postfix
        If Not String.IsNullOrEmpty(Me.Parametre.DC_Postfix) Then
            ' An empty postfix leaves the grid's existing value untouched.
            UPanelGrid.DC_Postfix = Me.Parametre.DC_Postfix
        End If

        'Layout file
        If Not String.IsNullOrEmpty(Me.Parametre.TypLayoutu) Then
            Me.TypLayout = Me.Parametre.TypLayoutu
        End If

        ' Under Option Compare Text this `=` is case-insensitive, so "obchodne_odbytpopolozkach"
        ' also matches.
        If Me.Parametre.TypLayoutu = "Obchodne_odbytPoPolozkach" Then
            Me.UPanelGrid.GridID = "Obchodne_odbytPoPolozkach"
            Me.UPanelGrid.defVolbaTlacak = 1471
        End If

        'InitAsParent
        UPanelGrid.InitAsParent(Me.Parametre.Kolekcia, Me.Parametre.TypKolekcie, Me.AplikaciaWin, False, False, Nothing)
    End Sub

    ''' <summary>
    ''' KeyData includes modifiers, so only a bare H or NumPad key matches; Shift+H, for example,
    ''' does nothing here.
    ''' </summary>
    Private Sub GridBezTypu_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            If Info.Yn("Zatvoriť?") Then
                Me.Close()
            End If
        ElseIf e.KeyData = Keys.H Then
            btnHistoriaZmien.PerformClick()
        End If

        ' NumPad1 to NumPad8 map directly to card numbers 1 to 8.
        If Parametre.TypLayoutu.Contains("PoPolozkach") Then
            Select Case e.KeyData
                Case Keys.NumPad1
                    UPanelGrid.UkazPrehladyKarty(1)
                Case Keys.NumPad2
                    UPanelGrid.UkazPrehladyKarty(2)
                Case Keys.NumPad3
                    UPanelGrid.UkazPrehladyKarty(3)
                Case Keys.NumPad4
                    UPanelGrid.UkazPrehladyKarty(4)
                Case Keys.NumPad5
                    UPanelGrid.UkazPrehladyKarty(5)
                Case Keys.NumPad6
                    UPanelGrid.UkazPrehladyKarty(6)
                Case Keys.NumPad7
                    UPanelGrid.UkazPrehladyKarty(7)
                Case Keys.NumPad8
                    UPanelGrid.UkazPrehladyKarty(8)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The H shortcut calls PerformClick whatever the button's visibility, so this check keeps
    ''' history off when its layout item is hidden.
    ''' </summary>
    Private Sub btnHistoriaZmien_Click(sender As Object, e As EventArgs) Handles btnHistoriaZmien.Click
        If layHistoriaZmien.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            UPanelGrid.ZobrazAuditLogOznacenehoZaznamu()
        End If
    End Sub

    Private Sub btnZobrazitSuvisiace_Click(sender As Object, e As EventArgs) Handles btnZobrazitSuvisiace.Click
        If layZobrazitSuvisiace.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            NajdiAZobrazSuvisiace()
        End If
    End Sub

    Private Sub btnObnovit_Click(sender As Object, e As EventArgs) Handles btnObnovit.Click
        If layObnovit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            Obnovit()
        End If
    End Sub

    ''' <summary>
    ''' Returns the selected records and all of their related deleted objects, after listing them in
    ''' a text dialog. If the focused row is not an XPObjectObneDor, it returns two empty lists, and
    ''' Obnovit then does nothing.
    ''' </summary>
    Private Function NajdiAZobrazSuvisiace(Optional obnovit As Boolean = False) As Tuple(Of List(Of XPObjectObneDor), List(Of XPObjectObneDor))
        If FocusedRow IsNot Nothing AndAlso TypeOf (FocusedRow) Is XPObjectObneDor Then
            Dim vSuvisiace As New List(Of XPObjectObneDor)
            Dim vOznacene As New List(Of XPObjectObneDor)
            Dim vText = String.Empty

            ' In restore mode, the warning goes before the list of found records.
            If obnovit Then
                vText = $"Pozor - obnovenie vráti všetky nájdené súvisiace záznamy naprieč všetkými tabuľkami. Po obnovení záznamy a ich hodnoty skontrolujte. {vbCrLf}{vbCrLf}"
            End If
            vText &= $"Nájdené: {vbCrLf}{vbCrLf}"

            Dim vOznaceneRiadky = UPanelGrid.GetObjectsOfSelectedOrFocusedRows()

            For Each vRiadok In vOznaceneRiadky
                Dim vZaznam = CType(vRiadok, XPObjectObneDor)
                Dim vPom = vZaznam.DajSuvisiaceOdstraneneObjekty(False)

                vOznacene.Add(vZaznam)
                vSuvisiace.AddRange(vPom)

                For Each item In vPom
                    ' A non-null GCRecord marks an XPO soft-deleted object. A still-live item gets
                    ' a marker in its line, for example "Faktura [Nevymazaný] - 15".
                    Dim vNevymazany = If(item.GetMemberValue("GCRecord") IsNot Nothing, String.Empty, "[Nevymazaný] ")
                    vText &= $"{item.GetType().Name} {vNevymazany}- {item.Oid} {vbCrLf}"
                Next
                vText &= vbCrLf
            Next

            Info.ZobrazitText("Hľadanie súvisiacich záznamov", vText, True, True)

            Return Tuple.Create(vOznacene, vSuvisiace)
        End If
        Return Tuple.Create(New List(Of XPObjectObneDor)(), New List(Of XPObjectObneDor)())
    End Function

    ''' <summary>
    ''' Restores the records found by the related-records search and drops the selected rows from
    ''' the grid.
    ''' </summary>
    Private Sub Obnovit()
        Dim vTuple = NajdiAZobrazSuvisiace(True)
        Dim vOznacene = vTuple.Item1
        Dim vSuvisiace = vTuple.Item2

        ' AndAlso skips the confirmation entirely when nothing related was found.
        If vSuvisiace.Count > 0 AndAlso Info.Yn(True, "Obnoviť?") Then
            XPObjectObneDor.UnDelete(vSuvisiace)
            ' vOznacene has at least one item here, because related objects are only collected
            ' from selected records. The flag is switched back off after the commit.
            vOznacene.Item(0).Uow.AplikacnaLogikaVypnuta = True
            vOznacene.Item(0).Uow.CommitChanges()
            vOznacene.Item(0).Uow.AplikacnaLogikaVypnuta = False
            Dim vKolekcia = CType(UPanelGrid.DataSource, XPCollectionSunDisplay)

            ' The selected rows are removed from the grid's bound collection.
            For Each item In vOznacene
                vKolekcia.Remove(item)
            Next
            Info.Oznam("Záznamy boli obnovené.")
        End If
    End Sub

    Private Sub UPanelGrid_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UPanelGrid.KeyPress
        Info.Oznam("bol stlaceny klaves")
    End Sub

    ''' <summary>
    ''' Any key that reaches the grid panel shows this notice.
    ''' </summary>
    Private Sub UPanelGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UPanelGrid.KeyDown
        Info.Oznam("bol stlaceny klaves")
    End Sub
End Class
End Namespace
