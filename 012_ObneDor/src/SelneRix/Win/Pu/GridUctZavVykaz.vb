' Shows closing-statement reports in a master grid and, for the focused report, its balance-sheet
' and profit-and-loss rows in two child grids. On load, a unit of work feeds a server-side
' collection filtered by the definition's report kind. The master panel is initialised first, then
' both child panels are attached to it by property name. Focus changes, panel initialisation and
' committed edits all go through AktualizujPanely. That method retitles the groups, shows or hides
' them by report type, and sets the Zaok toggles. Every activation of the form runs
' SpolFunPU.KontrolaHkVociDenniku.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Win.Pu
Public Class GridUctZavVykaz
    Inherits bXtraFormSelneRix

    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = ObneDor.Fw.Base.eAplikaciaTyp.UcetnictvoVykaz

    ''' <summary>
    ''' Aktuálny vybraný výkaz
    ''' </summary>
    Public ReadOnly Property Vykaz As tUctZavVykaz
        Get
            ' Returns Nothing when no master row is focused, which is why AktualizujPanely checks
            ' FocusedObject before using this property.
            Return UPanelGridVykaz.FocusedObject
        End Get
    End Property

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je pre Windows Form Designer.
        InitializeComponent()
        ' These postfixes equal the child property names passed to InitAsChildPanel in the Load
        ' handler.
        UPanelGridSuvaha.DC_Postfix = "Suvaha"
        UPanelGridVysledovka.DC_Postfix = "Vysledovka"

        ' The functions submenu is forced visible only on the balance-sheet panel.
        UPanelGridSuvaha.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        UPanelGridSuvaha.Typ = eUctZavVykaz.Súvaha
        UPanelGridVysledovka.Typ = eUctZavVykaz.Výsledovka
    End Sub

    Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot(Me.Text, True)

        Dim lUoW As New UnitOfWorkSelneRix(AplikaciaData)
        ' The placeholder is bound to eDruhVykazu.UctZav, and reports whose definition has no
        ' DruhVykazu are included as well.
        Dim lXPServerCollectionSource As New XPServerCollectionSourceSun(lUoW, GetType(tUctZavVykaz),
            CriteriaOperator.Parse("Definicia.DruhVykazu = ? or isnull(Definicia.DruhVykazu)", eDruhVykazu.UctZav), False)

        UPanelGridVykaz.InitAsParent(lXPServerCollectionSource, GetType(EditUctZav), AplikaciaWin, False, False)

        ' The child panels are initialised after the parent because they take it as their source.
        ' Both child panels use the EditUctZavRiadok editor.
        UPanelGridSuvaha.InitAsChildPanel(UPanelGridVykaz, "Suvaha", GetType(EditUctZavRiadok), AplikaciaWin, False, False)
        UPanelGridVysledovka.InitAsChildPanel(UPanelGridVykaz, "Vysledovka", GetType(EditUctZavRiadok), AplikaciaWin, False, False)
    End Sub

    Private Sub UPanelGridVykaz_FocusedRowChanged(sender As Object,
                                                  e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridVykaz.FocusedRowChanged
        AktualizujPanely()
    End Sub

    Private Sub UPanelGridVykaz_PoInitPanelu(PanelGrid As uPanelGrid) Handles UPanelGridVykaz.PoInitPanelu
        AktualizujPanely()
    End Sub

    Private Sub AktualizujPanely()
        ' With no focused report, the titles, visibility and toggles keep their previous state.
        If UPanelGridVykaz.FocusedObject IsNot Nothing Then
            ' The year comes from the application's ROT, not from the report. For example,
            ' ObdobieDo 12 with year 2023 gives "Súvaha k 12/2023".
            grpSuvaha.Text = $"Súvaha k {Vykaz.ObdobieDo}/{AplikaciaData.ROT.AppRok.Rok}"
            grpVysledovka.Text = $"Výsledovka k {Vykaz.ObdobieDo}/{AplikaciaData.ROT.AppRok.Rok}"

            ' Any TypVykazu other than these two shows both groups.
            If Vykaz.TypVykazu = eUctZavTyp.Súvaha Then
                grpSuvaha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                grpVysledovka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ElseIf Vykaz.TypVykazu = eUctZavTyp.Výsledovka Then
                grpVysledovka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                grpSuvaha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                grpVysledovka.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                grpSuvaha.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            UPanelGridSuvaha.NastavEditMinRok()
            UPanelGridVysledovka.NastavEditMinRok()
            UPanelGridVysledovka.VypniEditZaok()
            UPanelGridSuvaha.VypniEditZaok()

            ' A locked report disables the Zaok toggle on both child panels.
            UPanelGridVysledovka.BarToggleSwitchItemZaok.Enabled = Not Vykaz.Zamknuty
            UPanelGridSuvaha.BarToggleSwitchItemZaok.Enabled = Not Vykaz.Zamknuty
        End If
    End Sub

    Private Sub UPanelGridVykaz_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles UPanelGridVykaz.ZmenaGriduZEditFormu
        ' Uncommitted edits skip the refresh, so titles and visibility change only after a saved
        ' change.
        If EditObjektCommited Then
            AktualizujPanely()
        End If
    End Sub

    Private Sub GridHlavnaKniha_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' This check runs on every activation, not only on the first load, and passes Nothing as
        ' the second argument.
        SpolFunPU.KontrolaHkVociDenniku(Me.AplikaciaDataEcoSun, Nothing)
    End Sub
End Class
End Namespace
