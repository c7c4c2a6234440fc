' Lets the user set the validity of price-list records (tCennik) in bulk, either with a date range
' or without one. Inicializacia fills the selection-mode and validity combo boxes when the form is
' not in design mode. The OK handler checks the dates and opens its own unit of work. It then
' loads the target records through VratOznacene, updates and commits them, and refreshes the grid
' panel passed to the second constructor. The date editors are visible only while the validity
' calls for a date range.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormZmenaPlatnosti


    Public ReadOnly Property EditObject As Object
        Get
            Return Nothing
        End Get
    End Property

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Inicializacia()
    End Sub
    ''' <summary>
    ''' Only this constructor sets uPanel, which the OK handler and VratOznacene read.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal panel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        Me.uPanel = panel
        InitializeComponent()
        Inicializacia()
    End Sub

    Dim Uow As Data.UnitOfWorkEcoSun
    Dim uPanel As uPanelGrid



    Private Sub Inicializacia()

        If Fw.Base.Systemove.IsDesignMode Then
            Return
        End If

        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditSpVyberu, GetType(ObneDor.Fw.Data.eTypVyberu), "", Nothing, False)
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditPlatnost, GetType(Data.tCennik.ePlatnost), "", Nothing, False)

        ' The two selection modes that use remembered selections are removed, so only the
        ' remaining modes of eTypVyberu reach VratOznacene.
        BImageComboBoxEditSpVyberu.OdstranItem(ObneDor.Fw.Data.eTypVyberu.VybratZapamatane)

        BImageComboBoxEditSpVyberu.OdstranItem(ObneDor.Fw.Data.eTypVyberu.ZapamatatVybratZapamatane)

    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonZrus.Click
        Close()

    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonOK.Click

        Dim lPlatnost = CType(BImageComboBoxEditPlatnost.EditValue, Data.tCennik.ePlatnost)
        Dim lDatumOd As Date = BDateEditOd.EditValue
        Dim lDatumDo As Date = BDateEditDo.EditValue

        ' An empty date editor converts to the default Date, so comparing with Nothing catches a
        ' missing date.
        If lPlatnost = Data.tCennik.ePlatnost.Platný_Od_Do AndAlso (lDatumOd = Nothing OrElse lDatumDo = Nothing) Then
            Fw.Win.Info.Zakaz("Dátumy musia byť vyplnené")
            Return
        End If

        ' Equal start and end dates pass, because only a start later than the end is rejected.
        If lPlatnost = Data.tCennik.ePlatnost.Platný_Od_Do AndAlso (lDatumOd > lDatumDo) Then
            Fw.Win.Info.Zakaz("Dátum konca musí byť väčší ako dátum začiatku")
            Return
        End If

        ' The records are loaded in this unit of work, so the changes below are tracked by it and
        ' saved by its single CommitChanges.
        Using Uow As New Data.UnitOfWorkEcoSun(AplikaciaData)
            Dim lZoznamVybrateRadky As List(Of Data.tCennik) = VratOznacene(Uow)

            If lZoznamVybrateRadky Is Nothing OrElse lZoznamVybrateRadky.Count = 0 Then
                Fw.Win.Info.Zakaz("Žiadne záznamy nie sú vybraté")
                Return
            End If

            For Each Polozka In lZoznamVybrateRadky
                Polozka.Platnost = lPlatnost
                If lPlatnost = Data.tCennik.ePlatnost.Platný_Od_Do Then
                    Polozka.DatumOd = lDatumOd
                    Polozka.DatumDo = lDatumDo
                Else
                    ' For any validity other than a date range, both dates are cleared, so stale
                    ' dates do not remain.
                    Polozka.DatumOd = Nothing
                    Polozka.DatumDo = Nothing
                End If
            Next
            Uow.CommitChanges()

        End Using

        uPanel.RefreshGrid()
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()

    End Sub

    ''' <summary>
    ''' Returns records attached to the given unit of work. Explicit grid selections are re-fetched
    ''' by Oid, not taken from the grid's own objects.
    ''' </summary>
    Function VratOznacene(lUow As Data.UnitOfWorkEcoSun) As List(Of Data.tCennik)
        Dim lSpVyberu As eTypVyberu = CType(BImageComboBoxEditSpVyberu.EditValue, eTypVyberu)

        If lSpVyberu = eTypVyberu.VybraneWhere Then
            ' Picks the records whose OznacX mark is "X", regardless of the grid.
            Return (From x In New XPQuery(Of Data.tCennik)(lUow) Where x.OznacX = "X" Select x).ToList()

        ElseIf lSpVyberu = eTypVyberu.VybratVsetky Then
            Return (From x In New XPQuery(Of Data.tCennik)(lUow) Select x).ToList()
        Else
            Dim listOids As New List(Of Guid)

            Dim lPocetOznacenychRiadkov = uPanel.GridView.GetSelectedRows.Length
            ' With no selected rows, the focused row is used. If it is not a tCennik, the list
            ' stays empty and the caller reports that nothing is selected.
            If lPocetOznacenychRiadkov = 0 Then 'vyber konkretneho
                Dim ichROW = TryCast(uPanel.GridView.GetRow(uPanel.GridView.FocusedRowHandle), Data.tCennik)
                If ichROW IsNot Nothing Then
                    listOids.Add(ichROW.Oid)
                End If
            Else

                listOids.AddRange((From i As Integer In uPanel.GridView.GetSelectedRows() Select x = TryCast(uPanel.GridView.GetRow(i), Data.tCennik) Where x IsNot Nothing).Select(Function(x) x.Oid))

            End If


            ' Distinct removes duplicate Oids, for example when two selected rows point to the
            ' same record. Oids that are not found are dropped.
            Return (From o As Guid In listOids.Distinct() Select x = lUow.FindObjectByOid(Of Data.tCennik)(o, False) Where x IsNot Nothing).ToList()

        End If
    End Function

    Private Sub BImageComboBoxEditPlatnost_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditPlatnost.EditValueChanged
        ' The from and to date fields are shown only for the date-range validity.
        LayoutPlatnyOd.ContentVisible = CType(BImageComboBoxEditPlatnost.EditValue, Data.tCennik.ePlatnost) = Data.tCennik.ePlatnost.Platný_Od_Do
        LayPlatnyDo.ContentVisible = CType(BImageComboBoxEditPlatnost.EditValue, Data.tCennik.ePlatnost) = Data.tCennik.ePlatnost.Platný_Od_Do
    End Sub
End Class
End Namespace
