' Adds recipient actions to a grid of distribution-list recipients: adding and removing
' recipients, and mailing all of them or only the selected ones. The mail actions join the
' selected rows' mail contacts into one address string and open it as a mailto link, placing it
' either in the To part or in bcc. The "all" buttons select every row first, so one selected-rows
' path serves both cases. PoslatMailing chooses mail or SMS from the parent list's type.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class uPanelGridAdresati
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            PridajPolozkyNaHlavnyBar(BarAdresati, 1)
        End If
    End Sub


    Private Sub BarButtonItemPridatAdresatov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPridatAdresatov.ItemClick
        Mailingy.PridatAdresatov(Me)
    End Sub

    Private Sub BarButtonOdobratAdresatov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonOdobratAdresatov.ItemClick
        Me.Vymaz()
    End Sub

    Private Sub BarButtonMailVsetkym_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonMailVsetkym.ItemClick
        GridView.SelectAll()
        PoslatMailing(ePoslatMailing.Vsetkym)
    End Sub

    Private Sub BarButtonMailOznacenym_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonMailOznacenym.ItemClick
        PoslatMailing(ePoslatMailing.Oznacenym)
    End Sub

    Private Sub PoslatMailing(ByVal komu As ePoslatMailing)
        'panel mailing, tak subclassujeme na tDistribucnyZoznam
        If Rezim = ePanelRezim.Vyber Then ParentObject = ParentPanel.GridControl.MainView.GetRow(DirectCast(ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        ' Mail-type lists always send with addresses in To; any other type goes to the SMS path.
        If CType(ParentObject, tDistribucnyZoznam).TypDz = EcoSun.Data.eTypDZ.Mail Then
            PosliMailDZ(False)
        Else
            PosliHromadnuSms(CType(ParentObject, tDistribucnyZoznam))
        End If
    End Sub


    Private Sub PosliMailDZ(ByVal Bcc As Boolean)

        Dim mailadresy As Generic.List(Of String) = New Generic.List(Of String)()

        Dim selectedRowHandles() As Integer = GridView.GetSelectedRows()
        For Each rowHandle As Integer In selectedRowHandles
            ' Every selected row is cast to tDistribucnyZoznamMail; a row of another type throws
            ' here.
            Dim currentRow As tDistribucnyZoznamMail = CType(GridView.GetRow(rowHandle), tDistribucnyZoznamMail)
            mailadresy.Add(currentRow.MailKontakt.Cislo)
        Next
        ' Two selected rows with a@x and b@y give "a@x;b@y"; with no selection the string is
        ' empty.
        Dim adresa As String = String.Join(";", mailadresy.ToArray())

        Dim [To] As String = String.Empty
        Dim ccko As String = String.Empty

        If Bcc Then
            ccko = adresa
        Else
            [To] = adresa
        End If
        ' With Bcc off this yields "mailto:a@x;b@y?bcc=". Process.Start passes the URI to the
        ' system's default mail handler.
        Dim mailSlovo As String = String.Format("mailto:{0}?bcc={1}", [To], ccko)
        System.Diagnostics.Process.Start(mailSlovo)

    End Sub


    Private Sub PosliHromadnuSms(ByVal distribucnyZoznam As tDistribucnyZoznam)

    End Sub

    Private Sub BarButtonBccOznacenym_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonBccOznacenym.ItemClick
        PosliMailDZ(True)
    End Sub

    Private Sub BarButtonBccVsetkym_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonBccVsetkym.ItemClick
        GridView.SelectAll()
        PosliMailDZ(True)
    End Sub
End Class
