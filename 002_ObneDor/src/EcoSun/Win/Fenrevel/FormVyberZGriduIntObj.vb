' A dialog for choosing a warehouse and a document type, then opening a document grid limited to
' that type. The constructor stores the unit of work and the source grid panel, then binds the
' lookups. Changing the warehouse reloads the document types that fit it and preselects the first
' one. The list button opens GridOD filtered by the chosen type, and OK or Cancel closes the
' dialog with that result.
Namespace EcoSun.Win.Fenrevel

Public Class FormVyberZGriduIntObj

    Dim uow As Data.UnitOfWorkEcoSun
    Dim Panel As ObneDor.Fw.Win.uPanelGrid
    Public Zoznam As List(Of Guid)

    Public Sub New()

    End Sub

    ''' <summary>
    ''' uow and Panel are assigned before InitValues because it reads both.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, pParentForm As Form, pUow As Data.UnitOfWorkEcoSun, pPanel As ObneDor.Fw.Win.uPanelGrid)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        uow = pUow
        Panel = pPanel
        InitValues()
        Me.Icon = pParentForm.Icon
    End Sub

    Private Sub InitValues()
        Dim crit As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim pCol As New ObneDor.Fw.Data.XPCollectionSun(uow, GetType(Data.tDokladTyp), crit)

        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "KodNazov", pCol, "Typ!", {"Kod", "Nazov"},)

        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", Fw.Data.DataSpolFun.GetView(Of Data.tSklad)(uow, Nothing, Nothing), "Typ!", {"Cislo", "Nazov"}, , , , "EditValueObject")
        ' Setting the warehouse raises EditValueChanged, which replaces the unfiltered type list
        ' bound above. Without a focused row, every tDokladTyp stays listed.
        If Panel.FocusedObject IsNot Nothing Then
            BLookUpEditSklad.EditValue = Panel.FocusedObject.Oid
        End If

        Fw.Win.SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(Fw.Data.eTypVyberu))
        BLookUpEditTypVyberu.EditValue = Fw.Data.eTypVyberu.Vsetky

        ' Only Vsetky and the selection options not removed here remain offered.
        BLookUpEditTypVyberu.OdstranItem(Fw.Data.eTypVyberu.ZobrazeneRiadky)
        BLookUpEditTypVyberu.OdstranItem(Fw.Data.eTypVyberu.AktualnyRiadok)
        BLookUpEditTypVyberu.OdstranItem(Fw.Data.eTypVyberu.ZVybranych)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub BLookUpEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditSklad.EditValueChanged
        Dim pKrit As DevExpress.Data.Filtering.CriteriaOperator
        Dim pCol As Fw.Data.XPCollectionSun

        ' With a warehouse chosen, types must have movement code 425 and that warehouse as
        ' ProtiSkladOid. Without one, only the code applies. In both cases, types marked Neplatny
        ' are left out.
        If Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditSklad.EditValue) Then
            pKrit = DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod=? AND ProtiSkladOid=? and (isnull(Neplatny) OR Neplatny = False)", 425, BLookUpEditSklad.EditValue)
        Else
            pKrit = DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod=? AND (isnull(Neplatny) OR Neplatny = False)", 425)

        End If
        pCol = New Fw.Data.XPCollectionSun(uow, GetType(Data.tDokladTyp), pKrit)

        BLookUpEditTypDokladu.Properties.DataSource = pCol
        ' An empty result clears the type, which then makes the list button show a warning
        ' instead.
        If pCol.Count = 0 Then BLookUpEditTypDokladu.EditValue = Nothing Else BLookUpEditTypDokladu.EditValue = pCol(0)
    End Sub

    Private Sub BSimpleButtonZoznamObj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZoznamObj.Click
        Dim pVybr As GridOD

        If Not Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditTypDokladu.EditValue) Then
            Fw.Win.Info.Vystraha("Musí byť vybraný typ dokladu")
            Exit Sub
        End If

        pVybr = Nothing
        pVybr = New GridOD(Panel.oAplikaciaWin)
        ' The cast expects EditValue to hold a tDokladTyp object, as set by the warehouse handler.
        pVybr.CriteriaFaDl = DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ.Oid=? ", CType(BLookUpEditTypDokladu.EditValue, Data.tDokladTyp).Oid)
        pVybr.ShowDialog()

    End Sub
End Class
End Namespace
