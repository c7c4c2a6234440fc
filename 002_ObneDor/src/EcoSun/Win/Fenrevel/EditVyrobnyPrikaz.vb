' Edits a tVyrobnyPrikaz record on top of EditDoklad. The parameterised constructor runs
' InitProperties, which chooses the edit mode, binds the header controls and assigns several
' base-class control fields, and then InitBaseControls. Tab contents are built only when
' XtraTabControlVP raises PageInit, each as a child grid bound to a collection of EditObject. The
' document-type lookup drives NastavPrvkyPreTyp701, which in Rallevik installations swaps the
' warehouse field for a selection button on movement code 701. That button opens a dialog and
' turns each selected order line into a new entry in PolozkyVP.
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraTab
Imports ObneDor.Fw.Data
Imports DevExpress.Utils


Namespace EcoSun.Win.Fenrevel
Public Class EditVyrobnyPrikaz
    Inherits EditDoklad

    ''' <summary>
    ''' Casts EditObject again on every access, so it always reflects the object currently being
    ''' edited; the cast throws if EditObject is of another type.
    ''' </summary>
    Private ReadOnly Property leb As tVyrobnyPrikaz
        Get
            Return DirectCast(EditObject, tVyrobnyPrikaz)
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
        ' InitProperties runs first so that pbLookUpTypDokladu, pBDateEditDatum and the other base
        ' fields are assigned before InitBaseControls.
        InitBaseControls()
    End Sub


    Private Sub InitProperties()

        ' Any record with a ZdrojovyRok value is switched to Opravit, whatever mode was requested.
        If Not IsNothing(leb.ZdrojovyRok) Then
            EditMod = EditMod.Opravit
        End If

        If AplikaciaData.SpolocneAppData.Rallevik Then
            ' The null-conditional skips the Rallevik rule entirely when Typ is Nothing.
            If Not IsNothing(leb.Typ?.TypPohybu) Then
                ' In Rallevik installations, a saved order is also forced into Opravit mode if its
                ' type's movement code is 701 or it is Zaradeny. New records keep the requested
                ' mode.
                If Not (leb.NovyZaznam) AndAlso (leb.Typ.TypPohybu.Kod = 701 OrElse leb.Zaradeny) Then
                    EditMod = EditMod.Opravit

                End If
            End If
        End If
        pbLookUpTypDokladu = BLookUpTypDokladu
        BindXpoTextEdit(BTextEditPopis, "Popis")

        ' BindDatumExpedicie is evaluated only when Zalsania is on. When it returns True, the date
        ' editor shows Polozka.DatumExpedicie read-only; otherwise the editor is handed to the
        ' base class as the document date.
        If (AplikaciaData.SpolocneAppData.Zalsania) AndAlso BindDatumExpedicie(leb) Then
            BindXpoDateEdit(BDateEditDatInv, String.Format("{0}.{1}", "Polozka", "DatumExpedicie"))
            BDateEditDatInv.Enabled = False
        Else
            pBDateEditDatum = BDateEditDatInv
        End If
        BindXpoTextEdit(BTextEditCisloInv, "Cislo")
        pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka
        pXtraTabControl = XtraTabControlVP
        pTabPagePolozky = TabPagePolozky

        BindXpoDateEdit(BDatumVyroby, "DatumVyroby")

        ' Lists every tSklad, shows CisloNazov in the editor and binds the choice to the "Sklad!"
        ' path.
        BindXpoLookupView(BLookUpEditXpcSklad, "CisloNazov",
                          GetView(Of tSklad)(Nothing, Nothing), "Sklad!", New String() {"CisloNazov"})

        InitPanels()

    End Sub


    ''' <summary>
    ''' The order-selection button starts disabled and hidden; NastavPrvkyPreTyp701 may show it
    ''' again once the document type is known.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
        BSimpleButtonVybratObjednavky.Enabled = False
        BLayoutControlItemVybratObjednavky.Visibility = LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' Applies the type-dependent layout once for the type already loaded, since EditValueChanged
    ''' covers only later changes.
    ''' </summary>
    Private Sub EditVyrobnyPrikaz_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        BLookUpTypDokladu.Select()
        NastavPrvkyPreTyp701()
    End Sub


    ''' <summary>
    ''' Each page is filled on first display. Every branch creates a panel, adds it to the page and
    ''' calls InitAsChildEdit with the collection name; only the items grid gets an editor type
    ''' (EditPolVyrobnyPrikaz).
    ''' </summary>
    Private Sub XtraTabControlVP_PageInit(ByVal page As bXtraTabPage) Handles XtraTabControlVP.PageInit
        If page Is TabPagePolozky Then
            puPanelGridPol = New uPanelGridVpPol
            InitpuPanelGridPol()
            page.AddPanel(puPanelGridPol, LayNew)
            puPanelGridPol.InitAsChildEdit(EditObject, "PolozkyVP", GetType(EditPolVyrobnyPrikaz), AplikaciaWin, True, Nothing, True)
        ElseIf page Is TabPagePoznamka Then
            Dim RTF = New RTFpanel
            page.AddUserControl(RTF, Nothing)
            BindXpoRtfPanel(RTF, "Poznamka")
        ElseIf page Is tabUkoloveListky Then
            Dim przHla As New uPanelGridUkolovyListok
            page.AddPanel(przHla, LayNew)
            przHla.InitAsChildEdit(EditObject, "UkoloveListky", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabPohyby Then
            Dim pohyby = New uPanelGrid
            page.AddPanel(pohyby, LayNew)
            pohyby.DC_Postfix = "VPpol"
            pohyby.ZakazEdit = True
            pohyby.InitAsChildEdit(EditObject, "PohybyPol", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabDoklady Then
            Dim DoklVyrobPrikazu = New uPanelGridDoklVyrobPrikazu
            page.AddPanel(DoklVyrobPrikazu, LayNew)
            DoklVyrobPrikazu.DC_Postfix = "VP"
            ' These flags are set before InitAsChildEdit, leaving this grid for viewing only, with
            ' no new, edit or view actions.
            DoklVyrobPrikazu.NovyDisabled = True
            DoklVyrobPrikazu.OpravaDisabled = True
            DoklVyrobPrikazu.PozeranieDisabled = True
            DoklVyrobPrikazu.NechcemNovyDvojklik = True


            DoklVyrobPrikazu.InitAsChildEdit(EditObject, "Pohyby", Nothing, AplikaciaWin, True, Nothing, True)

        ElseIf page Is tabStavy Then
            Dim vyrobneStavy = New uPanelGrid
            page.AddPanel(vyrobneStavy, LayNew)
            vyrobneStavy.DC_Postfix = "StavyVP"
            vyrobneStavy.InitAsChildEdit(EditObject, "Stavy", Nothing, AplikaciaWin, True, Nothing, True)
            vyrobneStavy.NechcemNovyDvojklik = True
            vyrobneStavy.NieBaseGridDvojklik = True
            vyrobneStavy.OpravaDisabled = True
            vyrobneStavy.NechcemEditEnter = True


        End If

    End Sub
    ''' <summary>
    ''' When the VpPovolitPrijemHVbezPrevodu setting is on, the Stavy tab is hidden.
    ''' </summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControlVP.InitVisibility
        If CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
            tabStavy.Visibility = False
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Returns True only when the FenrevelModulyRozsirenaVyroba module is enabled and the order has
    ''' a Polozka that has an ObjednavkaPol.
    ''' </summary>
    Private Function BindDatumExpedicie(vyrobnyPrikaz As tVyrobnyPrikaz) As Boolean
        If Not (DirectCast(AplikaciaData, Data.AplikaciaDataEcosun)).Nastavenia.Global.FenrevelModulyRozsirenaVyroba Then
            Return False
        End If

        If IsNothing(vyrobnyPrikaz.Polozka) Then
            Return False
        End If

        If IsNothing(vyrobnyPrikaz.Polozka.ObjednavkaPol) Then
            Return False
        End If

        Return True
    End Function

#Region "Celni sklad"

    Private Sub BLookUpTypDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpTypDokladu.EditValueChanged
        NastavPrvkyPreTyp701()
    End Sub

    ''' <summary>
    ''' Example: with type code 701 under Rallevik in Opravit mode, the warehouse item is hidden and
    ''' the button is shown and enabled. With any other code, the warehouse is shown and the button
    ''' is hidden and disabled. With no type, or a type without TypPohybu, the method returns early
    ''' and leaves the layout unchanged.
    ''' </summary>
    Private Sub NastavPrvkyPreTyp701()
        Dim Type As tDokladTyp
        ' Refreshes the lookup first so the type is read from the current selection.
        BLookUpTypDokladu.RefreshEditValue()
        ' The lookup can hold DBNull as well as Nothing; either one leaves Type unset.
        If Not IsNothing(BLookUpTypDokladu.EditValue) AndAlso Not IsDBNull(BLookUpTypDokladu.EditValue) Then _
            Type = BLookUpTypDokladu.EditValue

        If IsNothing(Type) OrElse IsNothing(Type.TypPohybu) Then Return

        BLayoutControlItemSklad.Visibility = LayoutVisibility.Always

        BSimpleButtonVybratObjednavky.Enabled = False
        BLayoutControlItemVybratObjednavky.Visibility = LayoutVisibility.Never

        ' For code 701 in Rallevik, the button and the warehouse field swap places. The button
        ' stays disabled in Pozerat mode.
        If Type.TypPohybu.Kod = 701 AndAlso AplikaciaData.SpolocneAppData.Rallevik Then

            If Not (EditMod = EditMod.Pozerat) Then
                BSimpleButtonVybratObjednavky.Enabled = True
            End If

            BLayoutControlItemVybratObjednavky.Visibility = LayoutVisibility.Always

            BLayoutControlItemSklad.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Leaving the Zakazka field opens the selection dialog automatically, but only while the
    ''' button is enabled.
    ''' </summary>
    Private Sub BSearchLookUpEditZakazka_Leave(sender As Object, e As EventArgs) Handles BSearchLookUpEditZakazka.Leave
        If AplikaciaData.SpolocneAppData.Rallevik AndAlso BSimpleButtonVybratObjednavky.Enabled Then
            BSimpleButtonVybratObjednavky.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Holds the date the form was created, with the time part dropped.
    ''' </summary>
    Public PoslednyPouzityDatumExpedicie As Date = Now.Date
    Private Sub BSimpleButtonVybratObjednavky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVybratObjednavky.Click
        ' The dialog works in its own unit of work, disposed at the end, and fills
        ' vybraneObjednavky with pairs of order-line Oid and quantity. New items are created in
        ' EditUnitOfWork, so they are saved together with the edited order.
        Using unitOfWork As New UnitOfWorkEcoSun(AplikaciaData)

            Dim vybraneObjednavky = New List(Of Tuple(Of System.Guid, Decimal))
            Dim f As New GridVyrobaGenerovatVPzObjednavok(AplikaciaWin, Me, unitOfWork, vybraneObjednavky)
            If f.ShowDialogSun(Me) = DialogResult.OK Then
                Cursor.Current = Cursors.WaitCursor
                ' Example: a returned pair (g, 5) creates one tVyrobnyPrikazPol linked to order
                ' line g, with Prijem set to 5 and number, name, unit and expedition date copied
                ' from that line.
                For Each pol In vybraneObjednavky
                    Dim polOPF As tPolOPF
                    polOPF = EditUnitOfWork.FindObject(Of tPolOPF)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), pol.Item1.ToString))

                    Dim polVP = New tVyrobnyPrikazPol(EditUnitOfWork)

                    polVP.VyrobnyPrikaz = leb
                    polVP.SkladKarta = polOPF.SkladKarta
                    polVP.MJ = polOPF.MJ
                    polVP.Cislo = polVP.SkladKarta.Katalog.Cislo
                    polVP.Nazov = polVP.SkladKarta.Katalog.NazovAleboVariantNazov
                    polVP.DatumExpedicie = polOPF.DatumExpedicie
                    polVP.ObjednavkaPol = polOPF
                    polVP.Prijem = pol.Item2
                    leb.PolozkyVP.Add(polVP)
                Next
                ' The wait cursor is set and reset only on the OK path.
                Cursor.Current = Cursors.Default
            End If


        End Using
    End Sub


#End Region

End Class
End Namespace
