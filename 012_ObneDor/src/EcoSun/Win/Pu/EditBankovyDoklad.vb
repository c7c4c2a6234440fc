' Edit form for a bank document (tBankovyDoklad) whose items appear in a child grid. The
' parameterised constructor runs InitProperties, which binds the header lookups, makes the amount
' editors read-only and attaches the item panel. Load then binds the amounts and shows the
' foreign-currency block only for a foreign-currency bank. Two bulk actions act on the items,
' pairing payments and detaching them from their settlements, and both refresh the grid
' afterwards.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class EditBankovyDoklad
    Inherits _frmEditDetail

    ''' <summary>
    ''' Exposes AplikaciaData as AplikaciaDataEcosun so the licence flags and shared settings can be
    ''' read.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property

    Public Sub New()

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Tu môžete pridať akýkoľvek iný inicializačný kód.
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Tu môžete pridať akýkoľvek iný inicializačný kód.
        InitProperties()
    End Sub
    Public ReadOnly Property EditObjectDoklad As tBankovyDoklad
        Get
            Return DirectCast(EditObject, tBankovyDoklad)
        End Get
    End Property

    ''' <summary>
    ''' Runs only from the parameterised constructor, so a form built with the parameterless one has
    ''' no bindings or item panel.
    ''' </summary>
    Private Sub InitProperties()
        If ADE.Licencie.AppPUDemo Then
            ' In demo licensing, passes this form's unit of work and the document type to the
            ' shared licence-count check.
            AplikaciaWin.SpolocneAppWin.LicenciaPocet(EditUnitOfWork, GetType(tBankovyDoklad), "AppPULimit", Me, "AppPUDemo", 10, Nothing)
        End If

        BindXpoLookupView(BLookUpEditXpcBanka, "CisloNazov", GetView(Of tBanka)(Nothing, Nothing), BindProperty("Banka"), {"CisloNazov"}, 0)
        ' Bank and document kind are shown but locked, so the bank that drives the currency layout
        ' in Load cannot change here.
        BLookUpEditXpcBanka.Enabled = False
        BindXpoTextEdit(BDateEditDatum, "Datum")


        ' Every amount editor gets currency rounding and is read-only, so amounts are displayed,
        ' never typed. Their bindings are added later, in Load.
        SetCalcEdit(BCalcEditKredit)
        SetCalcEdit(BCalcEditDebet)
        SetCalcEdit(BCalcEditStaryZostatok)
        SetCalcEdit(BCalcEditNovyZostatok)
        SetCalcEdit(BCalcEditKreditCM)
        SetCalcEdit(BCalcEditDebetCM)
        SetCalcEdit(BCalcEditStaryZostatokCM)
        SetCalcEdit(BCalcEditNovyZostatokCM)

        BindXpoLookupView(BLookUpEditDruh, "Druh", GetView(Of tDruhUctDokladu)(Nothing, Nothing), BindProperty("DruhDokladu"), {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, 0)
        BLookUpEditDruh.Enabled = False
        BindXpoTextEdit(BCalcEditCislo, "CisloDokladu")
        BCalcEditCislo.SetFormatInteger()
        InitPanels()
    End Sub

    ''' <summary>
    ''' Shared setup for each amount editor: round by the document currency and block user input.
    ''' </summary>
    Private Sub SetCalcEdit(control As bCalcEdit)
        control.NastavZaokruhlenie(eZaokruhlenie.ByMena, "")
        control.Properties.ReadOnly = True
    End Sub
    Public Overrides Sub InitPanels()
        UPanelGridPolozky.InitAsChildEdit(EditObject, "Polozky", GetType(EditBankovyDokladPol), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub BLookUpEditXpcBanka_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcBanka.EditValueChanged

    End Sub

    Private Sub btnParovanie_Click(sender As Object, e As EventArgs) Handles btnParovanie.Click
        If Info.Yn("Spustiť hromadné párovanie platieb?") Then
            ' Passes both matching options, which the check-box handlers keep from being checked
            ' together. The grid then reloads so pairing results appear.
            SpolFunES.AutomatickeParovaniePlatieb(AplikaciaWin, EditObjectDoklad, BCheckEditParovatAkZhodaVsCiastka.Checked, BCheckEditParovatIdOrgACiastky.Checked)
            UPanelGridPolozky.GridView.RefreshData()
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCalcEditCislo_Validated(sender As Object, e As EventArgs) Handles BCalcEditCislo.Validated
        ' Redraws the item grid after the document number is accepted.
        UPanelGridPolozky.GridControl.MainView.LayoutChanged()
    End Sub

    Private Sub EditBankovyDoklad_Load(sender As Object, e As EventArgs) Handles Me.Load
        BindXpoTextEdit(BCalcEditKredit, "Kredit")
        BindXpoTextEdit(BCalcEditDebet, "Debet")
        BindXpoTextEdit(BCalcEditStaryZostatok, "StaryZostatok")
        BindXpoTextEdit(BCalcEditNovyZostatok, "NovyZostatok")

        ' Binds the foreign-currency amounts only for a foreign-currency bank and labels each with
        ' that bank's currency code. Otherwise their editors are hidden and stay unbound.
        If EditObjectDoklad.Banka.Devizova Then
            BindXpoTextEdit(BCalcEditKreditCM, "KreditCM")
            BindXpoTextEdit(BCalcEditDebetCM, "DebetCM")
            BindXpoTextEdit(BCalcEditStaryZostatokCM, "StaryZostatokCM")
            BindXpoTextEdit(BCalcEditNovyZostatokCM, "NovyZostatokCM")
            layDebetCM.Text = EditObjectDoklad.Banka.Mena.KodMeny
            layKreditCM.Text = EditObjectDoklad.Banka.Mena.KodMeny
            layNovyZostatokCM.Text = EditObjectDoklad.Banka.Mena.KodMeny
            layStaryZostatokCM.Text = EditObjectDoklad.Banka.Mena.KodMeny

        Else
            layDebetCM.ContentVisible = False
            layKreditCM.ContentVisible = False
            layNovyZostatokCM.ContentVisible = False
            layStaryZostatokCM.ContentVisible = False
        End If
        ' The organisation-and-amount matching option is hidden unless the Britetix setting is on.
        BLayoutControlItemParovatPodlaIdOrganizacieACiastky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        If ADE.SpolocneAppData.Britetix Then
            BLayoutControlItemParovatPodlaIdOrganizacieACiastky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' Set once at load. A posted (Zauct) document keeps bulk detach disabled.
        BSimpleButtonHromadneOdpojeniePlatieb.Enabled = Not EditObjectDoklad.Zauct
    End Sub

    ''' <summary>
    ''' Walks the grid's row handles from 0 to RowCount - 1, so it returns the items the view
    ''' currently shows, not necessarily every item of the document.
    ''' </summary>
    Private Function DajAktualnePolozkyBankovehoDokladu() As IReadOnlyCollection(Of tBankovyDokladPol)
        Dim result As New List(Of tBankovyDokladPol)()
        Dim view As GridView = UPanelGridPolozky.GridView

        For i As Integer = 0 To view.RowCount - 1
            Dim pol = DirectCast(view.GetRow(i), tBankovyDokladPol)
            If pol IsNot Nothing Then result.Add(pol)
        Next

        Return result
    End Function

    Private Sub OnHromadneOdpojeniePlatiebClicked(sender As Object, e As EventArgs) Handles BSimpleButtonHromadneOdpojeniePlatieb.Click
        If Info.Yn("Spustiť hromadné odpojenie platieb?") Then
            Dim vsetkyPolozky = DajAktualnePolozkyBankovehoDokladu()
            ' Only items with a linked payment (Uhrada) are detached. If none qualify, nothing
            ' runs and the grid is not refreshed.
            Dim polozky = vsetkyPolozky.Where(Function(p As tBankovyDokladPol) p.Uhrada IsNot Nothing).ToList()

            If polozky.Count > 0 Then
                ' One helper serves all items. NastavDokladPol must precede ZrusSaldo so each
                ' cancel applies to the current item.
                Dim helper = New ZapisSaldoHelper(AplikaciaWin)
                For Each pol In polozky
                    helper.NastavDokladPol(pol)
                    helper.ZrusSaldo(False)
                Next

                UPanelGridPolozky.RefreshGrid()
            End If
        End If
    End Sub


    Private Sub BCheckEditParovatAkZhodaVsCiastka_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditParovatAkZhodaVsCiastka.CheckedChanged
        ' Keeps the two matching options exclusive. Checking this box clears the other one. That
        ' raises the other handler, which sees an unchecked box and stops, so there is no loop.
        If BCheckEditParovatAkZhodaVsCiastka.Checked Then
            BCheckEditParovatIdOrgACiastky.Checked = False
        End If
    End Sub
    Private Sub BCheckEditParovatIdOrgACiastky_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditParovatIdOrgACiastky.CheckedChanged
        If BCheckEditParovatIdOrgACiastky.Checked Then
            BCheckEditParovatAkZhodaVsCiastka.Checked = False
        End If
    End Sub

End Class
End Namespace
