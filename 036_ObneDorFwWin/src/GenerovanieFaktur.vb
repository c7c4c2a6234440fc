' Shows a modal options dialog and works out which grid records the chosen options apply to. The
' constructor flags decide which layout items InitValues shows. The Shown handler puts the current
' time into both date editors, and FormClosing copies the control values into the public fields.
' Oznacene opens the dialog over a grid panel and builds the record set in one of two ways:
' records whose OznacX equals "X", or the grid's selected rows, falling back to the focused row.
' It returns the non-default dates through its ByRef parameters.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Public Class GenerovanieFaktur
    Inherits bXtraForm
    ''' <summary>
    ''' These fields are filled only in FormClosing, so they keep their default values until the
    ''' dialog has closed.
    ''' </summary>
    Public DatumPlnenia As DateTime
    Public DatumVystavenia As DateTime
    Public Zoskupit As Boolean
    Public GenerovatAjDL As Boolean
    Public VidietDatumPlnenia As Boolean
    Public VidietZvysenie As Boolean
    Public PercentoNavysenia As Decimal

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, Optional lVidietDatumPlnenia As Boolean = True, Optional lVidietZvysenie As Boolean = False)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        VidietDatumPlnenia = lVidietDatumPlnenia
        VidietZvysenie = lVidietZvysenie
        ' When this flag is set, the OK button reads "Preceniť" and InitValues shows the
        ' issue-date, DL and percentage items.
        If VidietZvysenie Then
            btnOK.Text = "Preceniť"
        End If


        ' This must run after both flags are assigned, because InitValues reads them to set
        ' visibility.
        InitValues()
        Me.Icon = pParentForm.Icon

    End Sub
    Private Sub InitValues()

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
        Dim pPole(2) As System.Enum
        pPole(0) = eTypVyberu.len_Kontrola
        pPole(1) = eTypVyberu.len_X
        pPole(2) = eTypVyberu.len_bez_ID
        ' Removes three enum values from the picker, leaving the rest, with Vsetko as the default.
        BLookUpEditTypVyberu.OdstranItem(pPole)
        BLookUpEditTypVyberu.EditValue = eTypVyberu.Vsetko
        BCheckEditZoskupit.Visible = False
        BLayoutControlItemDatum.Visibility = If(VidietDatumPlnenia, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        BLayoutControlItemDatumV.Visibility = If(VidietZvysenie, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        layGenerovatAjDL.Visibility = If(VidietZvysenie, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        BLayoutControlItem2.Visibility = If(VidietZvysenie, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

        ' The DL checkbox stays hidden here even when VidietZvysenie is true.
        If AplikaciaData.SpolocneAppData.Baz Then
            layGenerovatAjDL.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

    End Sub

    Private Sub GenerovanieFaktur_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        BDateEditDatum.EditValue = Now
        BDateEditDatumVystavenia.EditValue = Now


    End Sub

    Private Sub GenerovanieFaktur_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DatumPlnenia = CType(BDateEditDatum.EditValue, DateTime)
        DatumVystavenia = CType(BDateEditDatumVystavenia.EditValue, DateTime)
        Zoskupit = CType(BCheckEditZoskupit.EditValue, Boolean)
        GenerovatAjDL = CType(BCheckEditGenerovatDL.EditValue, Boolean)
        PercentoNavysenia = CType(CalcEditPercentoNavysenia.EditValue, Decimal)

    End Sub
    Public Function Oznacene(uPanelGrid As uPanelGrid, ByRef lDatumPlnenia As DateTime, ByRef lDatumVystavenia As DateTime) As Fw.Data.XPCollectionSun

        ' The selection count is taken before the dialog opens. The len_X branch replaces it with
        ' the count of X-marked records.
        Dim vPoc As Integer = uPanelGrid.GridView.GetSelectedRows.Length

        If ShowDialogSun(uPanelGrid) = DialogResult.Cancel Then
            Return Nothing
        End If

        Dim pPoleVybrany As XPCollectionSun
        ' The len_X choice ignores the grid selection and queries the unit of work for every
        ' record of the grid's object type with OznacX = "X". If none match, the user is told and
        ' Nothing is returned.
        If CType(BLookUpEditTypVyberu.EditValue, Integer) = eTypVyberu.len_X Then
            pPoleVybrany = New XPCollectionSun(uPanelGrid.Uow, uPanelGrid.ObjectType, CriteriaOperator.Parse("OznacX=?", "X"))
            If pPoleVybrany.Count > 0 Then
                vPoc = pPoleVybrany.Count
            Else
                Info.Zakaz("Žiadne záznamy nie sú označené X")
                Return Nothing
            End If
        Else
            pPoleVybrany = New XPCollectionSun(uPanelGrid.Uow, uPanelGrid.ObjectType, False)
            ' If no rows are selected, only the focused row is used.
            If vPoc = 0 Then
                pPoleVybrany.Add(CType(uPanelGrid.GridView.GetRow(uPanelGrid.GridView.FocusedRowHandle), XPObjectObneDor))
            Else
                Dim vPoleRadkov As Integer() = uPanelGrid.GridView.GetSelectedRows
                For Each vRadok As Integer In vPoleRadkov
                    pPoleVybrany.Add(CType(uPanelGrid.GridView.GetRow(vRadok), XPObjectObneDor))
                Next
                vPoc = pPoleVybrany.Count
            End If
        End If

        ' The caller's date is overwritten only when the field has moved off DateTime.MinValue;
        ' otherwise the ByRef argument keeps the value passed in.
        If DatumPlnenia <> DateTime.MinValue Then
            lDatumPlnenia = DatumPlnenia
        End If
        If DatumVystavenia <> DateTime.MinValue Then
            lDatumVystavenia = DatumVystavenia
        End If


        If pPoleVybrany.Count > 0 Then
        End If



        ' The collection is returned. Nothing is returned instead on Cancel or when no record is
        ' marked with X.
        Return (pPoleVybrany)


    End Function


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        LayoutUpgradeReset(sender, e)

    End Sub

End Class
