' A grid panel of SMS messages with a toolbar that imports messages, opens a send dialog and
' filters the list to received, sent or all. Each filter choice goes through PrepniFilter, which
' clears all three check items, checks the chosen one and sets the fixed filter on the data
' source. A flag keeps the CheckedChanged events raised by those changes from running it again.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors

Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelGridSms
    Private Enum eFilterTyp
        <DescriptionEN("All")> Vsetky
        <DescriptionEN("Received")> Prijate
        <DescriptionEN("Sent")> Odoslane
    End Enum

    ''' <summary>
    ''' True only while PrepniFilter is updating the check items.
    ''' </summary>
    Private PrebiehaFilterZmena As Boolean

    Private Sub PrepniFilter(pFilter As eFilterTyp)
        Dim oFilter As CriteriaOperator = Nothing

        ' Setting Checked below raises CheckedChanged, which calls back here, so this return stops
        ' the recursion.
        If PrebiehaFilterZmena Then Return

        PrebiehaFilterZmena = True

        BarCheckItemPrijateSMS.Checked = False
        BarCheckItemOdoslaneSMS.Checked = False
        BarCheckItemVsetkySMS.Checked = False

        Select Case pFilter
            Case eFilterTyp.Prijate
                BarCheckItemPrijateSMS.Checked = True
                ' Matches rows whose Typ equals the enum value; for Vsetky oFilter stays Nothing,
                ' so the fixed filter is cleared.
                oFilter = CriteriaOperator.Parse(String.Format("{0} = ?", "Typ"), tSMS.eTyp.Prijaté)
            Case eFilterTyp.Odoslane
                BarCheckItemOdoslaneSMS.Checked = True
                oFilter = CriteriaOperator.Parse(String.Format("{0} = ?", "Typ"), tSMS.eTyp.Odoslané)
            Case eFilterTyp.Vsetky
                BarCheckItemVsetkySMS.Checked = True
        End Select

        ' With any other data source, the check marks change but the rows are not filtered.
        If TypeOf DataSource Is XPServerCollectionSourceSun Then
            CType(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = oFilter
        End If

        PrebiehaFilterZmena = False
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        PrepniFilter(eFilterTyp.Vsetky)
    End Sub

    Private Sub BarButtonItemAktualizovatZoznam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizovatZoznamSMS.ItemClick
        Dim oImportXapi = New ImportXapi(oAplikaciaData)
        oImportXapi.ImportSMS()
        ' Reloads the grid so the imported messages appear.
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemPoslatSMS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPoslatSMS.ItemClick
        Dim oPoslatSms = New PoslatSms(oAplikaciaWin, FindForm, String.Empty)
        oPoslatSms.ShowDialog()
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' This handler also fires on uncheck, but PrepniFilter checks the item again, so the clicked
    ''' item stays selected.
    ''' </summary>
    Private Sub BarCheckItemPrijateSMS_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemPrijateSMS.CheckedChanged
        PrepniFilter(eFilterTyp.Prijate)
    End Sub

    Private Sub BarCheckItemOdoslaneSMS_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemOdoslaneSMS.CheckedChanged
        PrepniFilter(eFilterTyp.Odoslane)
    End Sub

    Private Sub BarCheckItemVsetkySMS_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVsetkySMS.CheckedChanged
        PrepniFilter(eFilterTyp.Vsetky)
    End Sub
End Class
End Namespace
