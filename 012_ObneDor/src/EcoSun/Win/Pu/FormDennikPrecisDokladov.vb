' Collects an accounting document type and a start date, and turns them into a filter for
' tUctPohyb records. The constructor opens a unit of work, loads the document types not flagged
' Neplatny into the lookup, and defaults the date to the start of the application year.
' DajCriteria adds type and date conditions to the shared PrepoctyPu criteria. The OK handler
' checks the same inputs before closing with OK. The unit of work and the view are disposed
' together with the form.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Pu
Public Class FormDennikPrecisDokladov
    Inherits bXtraForm
    ''' <summary>
    ''' The unit of work backs the view below, and the Disposed handler releases both.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private druhyDokladov As XpViewSun

    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        uow = New UnitOfWorkEcoSun(AplikaciaData)

        druhyDokladov = DataSpolFun.GetView(Of tDruhUctDokladu)(uow, CriteriaOperator.Parse(String.Format("{0} = False", NameOf(tDruhUctDokladu.Neplatny))), Nothing)
        SpolFun.BindXpoLookupView(BLookUpEditDruhDokladu, NameOf(tDruhUctDokladu.Druh), druhyDokladov, Nothing, New String() {NameOf(tDruhUctDokladu.Druh), NameOf(tDruhUctDokladu.Nazov)}, Nothing, 0, -1, "EditValueObject")

        ' For example, if the application year begins on 1 January, the date starts at that day's
        ' midnight.
        BDateEditOd.DateTime = AplikaciaData.ROT.AppRok.RokuZaciatok.Date
    End Sub

    Function DajCriteria() As CriteriaOperator
        Dim DruhDokladu = DajDruhDokladu()
        ' Returns Nothing when the type is missing or invalid or the date is not a Date, so
        ' callers must handle Nothing.
        If DruhDokladu Is Nothing OrElse DruhDokladu.Neplatny OrElse Not TypeOf BDateEditOd.EditValue Is Date Then Return Nothing

        ' Matches movements with the chosen type's Oid whose Datum is on or after midnight of the
        ' chosen day.
        Return CriteriaOperator.And(PrepoctyPu.DajCriteriaDennikPrecislovanie(), CriteriaOperator.Parse(String.Format("{0}.Oid = ? And {1} >= ?", NameOf(tUctPohyb.DruhDokladu), NameOf(tUctPohyb.Datum)), DruhDokladu.Oid, BDateEditOd.DateTime.Date))
    End Function

    Private Function DajDruhDokladu() As tDruhUctDokladu
        ' An empty Guid counts as no selection.
        If TypeOf BLookUpEditDruhDokladu.EditValue IsNot Guid OrElse CType(BLookUpEditDruhDokladu.EditValue, Guid) = Guid.Empty Then Return Nothing

        Return TryCast(BLookUpEditDruhDokladu.EditValueObject, tDruhUctDokladu)
    End Function

    Private Sub BSimpleButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click
        Dim druhDokladu = DajDruhDokladu()
        ' Uses the same checks as DajCriteria, so after OK the criteria is built.
        If druhDokladu Is Nothing OrElse druhDokladu.Neplatny Then
            Info.Zakaz("Vyberte platný druh účtovného dokladu.")
            BLookUpEditDruhDokladu.Focus()
            Exit Sub
        End If

        If Not TypeOf BDateEditOd.EditValue Is Date Then
            Info.Zakaz("Zadajte dátum, od ktorého sa majú doklady prečíslovať.")
            BDateEditOd.Focus()
            Exit Sub
        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            ' Escape runs through the cancel button, so it behaves exactly like a click.
            BSimpleButtonZrusit.PerformClick()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e) 'ak postupne pridavame prvky, tak treba asi vykonat
    End Sub

    Private Sub FormDennikPrecisDokladov_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        druhyDokladov?.Dispose()
        druhyDokladov = Nothing

        uow?.Dispose()
        uow = Nothing
    End Sub

End Class
End Namespace
