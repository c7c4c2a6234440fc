' Edits the transport details of a document of type tDokladPEVE: it binds text and date editors to
' the document's properties and shows extra fields only when the matching application flags are
' on. Two radio groups share one stored value, PrevzatieTovaru. On load that value is split into
' one group, with the other group set to 0, and the change handlers keep clearing the opposite
' group. Before saving, the selected value is written back to the document, and field labels and
' the heading switch between "goods taken over" and "end of transport" wording. Printing saves,
' commits the unit of work and then calls the print routine.
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class EditPrepravne

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Typed view of EditObject; every read and write of the document in this form goes through it.
    ''' </summary>
    Private ReadOnly Property Doklad As tDokladPEVE
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' InitProperties must run after InitializeComponent, because the binding calls need the
    ''' designer-created controls to exist.
    ''' </summary>
    Public Sub New(edp As EditDetailParametre)
        MyBase.New(edp)
        InitializeComponent()
        InitProperties()
    End Sub

    ''' <summary>
    ''' Each string names a property of the bound document and must match it exactly. Flag-dependent
    ''' items are made visible and bound only when their flag is set; otherwise they are left as the
    ''' designer set them.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditMiestoPrev, "MiestoDopravy")
        BindXpoTextEdit(BTextEditDatPrevz, "DatumDopravy")
        BindXpoTextEdit(BTextEditSpzPrev, "SPZVozidla")
        BindXpoTextEdit(BTextEditVodicPrev, "MenoVodica")

        BindXpoTextEdit(BTextEditOdkialKam, "OdkialKam")


        BindXpoTextEdit(BTextEditNazovPrepravcu, "NazovPrepravcu")
        BindXpoTextEdit(BTextEditCisloDokladuOpreprave, "CisloDokladuOpreprave")
        BindXpoTextEdit(BTextEditCisloCMR, "CisloCMR")

        If AplikaciaData.SpolocneAppData.LorreRex Then
            BLayoutControlItemCOPVodica.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(BTextEditCOPVodica, "COPVodica")
        End If

        If AplikaciaData.SpolocneAppData.Torneria Then
            BLayoutControlItemSarzaKrystal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemDatumVyroby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemTitrac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BindXpoTextEdit(BTextEditSarzaKrystal, "SarzaKrystal")
            BindXpoDateEdit(BDateEditDatumVyroby, "DatumVyroby")
            BindXpoTextEdit(BCalcEditTitrac, "ObsahTitracne")
        End If

        InitPanels()

    End Sub

    ''' <summary>
    ''' Re-entrancy guard. Setting EditValue in code raises EditValueChanged. Without this flag,
    ''' clearing group 2 from the group 1 handler would fire the group 2 handler, which would clear
    ''' group 1 and erase the user's choice.
    ''' </summary>
    Private menim As Boolean
    Private Sub NaplnRadioButony()
        menim = True

        ' Example: for EtPredalTovar_Zakaznikovi, group 1 gets its integer value and group 2 gets
        ' 0. Any other value, including 0, goes to group 2.
        If Doklad.PrevzatieTovaru = EnumPrevzatieTovaru.EtPrevzatTovar_Zakaznika Or Doklad.PrevzatieTovaru = EnumPrevzatieTovaru.EtPredalTovar_Zakaznikovi Then
            BRadioGroup1.EditValue = CInt(Doklad.PrevzatieTovaru)
            BRadioGroup2.EditValue = 0
        Else
            BRadioGroup2.EditValue = CInt(Doklad.PrevzatieTovaru)
            BRadioGroup1.EditValue = 0
        End If
        BRadioGroupPrepravuObjednal.EditValue = CInt(Doklad.PrepravuObjednal)
        menim = False
    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub
        NaplnRadioButony()
    End Sub

    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.EditValueChanged
        If menim Then Exit Sub
        menim = True
        BRadioGroup2.EditValue = 0
        menim = False
    End Sub

    Private Sub BRadioGroup2_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroup2.EditValueChanged
        If menim Then Exit Sub
        menim = True
        BRadioGroup1.EditValue = 0
        menim = False
    End Sub

    Private Function DajPrevzatieTovaru1() As EnumPrevzatieTovaru
        Return BRadioGroup1.EditValue
    End Function

    Private Function DajPrevzatieTovaru2() As EnumPrevzatieTovaru
        Return BRadioGroup2.EditValue
    End Function

    Private Function DajPrepravuObjednal() As EnumPrevzatieTovaru
        Return BRadioGroupPrepravuObjednal.EditValue
    End Function

    ''' <summary>
    ''' Group 1 wins if both groups are nonzero. If both are 0, the document keeps its current
    ''' value. If that value is still 0, it becomes 1, so a saved document never has PrevzatieTovaru
    ''' = 0.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        Dim vyber1 As EnumPrevzatieTovaru = DajPrevzatieTovaru1()
        Dim vyber2 As EnumPrevzatieTovaru = DajPrevzatieTovaru2()

        If vyber1 <> 0 Then
            Doklad.PrevzatieTovaru = vyber1
        ElseIf vyber2 <> 0 Then
            Doklad.PrevzatieTovaru = vyber2
        End If

        If Doklad.PrevzatieTovaru = 0 Then
            Doklad.PrevzatieTovaru = 1
        End If

        Doklad.PrepravuObjednal = DajPrepravuObjednal()

        Return MyBase.BeforeSave(TypSave)
    End Function

    Private Sub BRadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.SelectedIndexChanged
        If DajPrevzatieTovaru1() = EnumPrevzatieTovaru.EtPredalTovar_Zakaznikovi Then
            LayoutControlItemMiesto.Text = "Miesto skončenia dopravy"
            LayoutControlItemDatum.Text = "Dátum skončenia dopravy"
        Else
            LayoutControlItemMiesto.Text = "Miesto prevzatia tovaru"
            LayoutControlItemDatum.Text = "Dátum prevzatia tovaru"
        End If
    End Sub

    ''' <summary>
    ''' True when either group holds a "handed over" choice. Both the labels and the heading use
    ''' this to pick the end-of-transport wording.
    ''' </summary>
    Private Function JeSkoncenieDopravy() As Boolean
        Return DajPrevzatieTovaru2() = EnumPrevzatieTovaru.EtPredalTovar_OdberatelovhoPrepravcovi Or DajPrevzatieTovaru1() = EnumPrevzatieTovaru.EtPredalTovar_Zakaznikovi
    End Function

    ''' <summary>
    ''' Subscribes to both groups, so a change in group 1 also reaches this handler. It checks both
    ''' groups at once and refreshes the heading as well.
    ''' </summary>
    Private Sub BRadioGroup2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroup2.SelectedIndexChanged, BRadioGroup1.SelectedIndexChanged
        If JeSkoncenieDopravy() Then
            LayoutControlItemMiesto.Text = "Miesto skončenia dopravy"
            LayoutControlItemDatum.Text = "Dátum skončenia dopravy"
        Else
            LayoutControlItemMiesto.Text = "Miesto prevzatia tovaru"
            LayoutControlItemDatum.Text = "Dátum prevzatia tovaru"
        End If
        ZoprazNadpis()
    End Sub

    Private Sub ZoprazNadpis()
        BarStaticItemNadpis.Caption = If(JeSkoncenieDopravy(), "Potvrdenie o skočení dopravy", "Potvrdenie o prevzatí tovaru")
    End Sub

    Private Sub EditVEPrepravne_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NastavCOPVodica()
        ZoprazNadpis()

    End Sub

    ''' <summary>
    ''' Re-applies the LorreRex field at runtime. The check for a Nothing Parent covers the case
    ''' where the item is not in the layout tree, so it is reinserted before being shown.
    ''' </summary>
    Private Sub NastavCOPVodica()

        If AplikaciaData Is Nothing Then Exit Sub

        Dim COPVodica = AplikaciaData.SpolocneAppData.LorreRex

        If COPVodica AndAlso BLayoutControlItemCOPVodica.Parent Is Nothing AndAlso LayoutControlItem6.Parent IsNot Nothing Then
            ' The empty space counts as free room only when it shares LayoutControlItem6's parent
            ' and row and starts at or right of LayoutControlItem6's right edge. In that case the
            ' item takes the empty space's left side; otherwise it goes directly right of
            ' LayoutControlItem6.
            Dim MaVolnuHodnotu As Boolean = BEmptySpaceItem1.Parent Is LayoutControlItem6.Parent AndAlso BEmptySpaceItem1.Location.Y = LayoutControlItem6.Location.Y AndAlso BEmptySpaceItem1.Location.X >= LayoutControlItem6.Location.X + LayoutControlItem6.Size.Width
            If MaVolnuHodnotu Then
                BLayoutControlItemCOPVodica.RestoreFromCustomization(BEmptySpaceItem1, DevExpress.XtraLayout.Utils.InsertType.Left)
            Else
                BLayoutControlItemCOPVodica.RestoreFromCustomization(LayoutControlItem6, DevExpress.XtraLayout.Utils.InsertType.Right)
            End If
        End If

        BLayoutControlItemCOPVodica.Visibility = If(COPVodica, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

    End Sub

    ''' <summary>
    ''' Runs again on layout upgrade, so a restored or upgraded layout still follows the flag.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As EventArgs) Handles BLayoutControl1.LayoutUpgrade
        NastavCOPVodica()
    End Sub

    Private Sub OnTlacitClicked(sender As Object, e As EventArgs) Handles cmdTlacimTlacakom.Click
        ' Nothing is printed unless Save succeeds. The unit of work is committed before the print
        ' call.
        If Save(SavedType.SaveOnly) Then
            CType(Me.Doklad.Uow, UnitOfWorkSun).CommitChanges()
            'Tlac
            Dim ParamTlackoviny As New paramPreTlacak()
            ParamTlackoviny.RozhodovaciParameter = 1
            ParamTlackoviny.PocetKopii = 1
            ParamTlackoviny.coRobit = ObneDor.Fw.Base.eTypCoTlacak.ctPrimaTlac
            ParamTlackoviny.CoeAkeZaznamyGridu = eAkeZaznamyGridu.agTlacVybrzaznamy
            ' The report id depends only on the grid panel type: 141 for uPanelGridVe, 14101 for
            ' any other panel.
            Dim idtlac As Integer = If(TypeOf EDP.PanelGrid Is uPanelGridVe, 141, 14101)
            AplikaciaWin.VolajTlacak(EDP.PanelGrid, idtlac, ParamTlackoviny, eAplikaciaTyp.atEcoSun)
        End If
    End Sub

End Class
End Namespace
