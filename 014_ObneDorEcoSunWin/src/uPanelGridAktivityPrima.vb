' Grid panel whose edit form is preset for activity entries, rows sorted by LogDatumVytvorenia
' ascending. Initialization sets DC_Postfix before base setup, and each edit form is adjusted
' before it opens.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridAktivityPrima

    Private ReadOnly Property Nosic As EcoSun.Data.tPripad
        Get
            Return ParentObject
        End Get
    End Property

    Dim LenAktivita As Boolean = True

    Public Overrides Sub PredInit()
        ' Assigned before MyBase.PredInit so base initialization uses this postfix.
        DC_Postfix = "Prima"
        MyBase.PredInit()
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        uPanelSortGrid.ZapniVlastneUtriedenie(GridView, True, "LogDatumVytvorenia", False, False, DevExpress.Data.ColumnSortOrder.Ascending)
    End Sub

    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
        MyBase.ConnectPanelDataSource(PanelGrid)
    End Sub

    Private Sub uPanelGridUloha_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        If LenAktivita Then
            ' The edit form must be an EditUlohaN, or this conversion throws.
            Dim EditForm As EditUlohaN = EditFormular
            EditForm.EditUloha.Dokoncene = True
            EditForm.EditUloha.Uloha = False
            EditForm.EditUloha.Termin = Date.MinValue
            EditForm.EditUloha.Zodpovedny = Nothing
            EditForm.LenAktivita = True
            ' Disabling the checkbox keeps Dokoncene fixed at True.
            EditForm.BCheckDokoncena.Enabled = False
        End If
    End Sub

End Class
