' A form that lists tDphVykaz records in a parent grid and each record's Riadky collection in a
' linked child grid, with both wired up in the Load handler. The parent grid reads through a
' server-mode collection on a new unit of work and edits rows in EditDphVykaz. Child rows are
' edited in EditDphVykazRiadky. Three expression conditions colour child rows by text found in
' Definicia.Popis.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Win.Pu
Public Class GridDphVykaz
    Inherits bXtraFormSelneRix
    Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.PU
    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Chains to the first constructor so InitializeComponent has run before the grid parameters
    ''' and their form mode are stored.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub
    Private Sub GridUcetSyntetika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Daňové priznania DPH", True)


        Me.UPanelGridVykaz.NedavatMesiacDoTextu = True


        ' The unit of work is created here and used only by this collection source.
        Dim uow = New UnitOfWorkSelneRix(AplikaciaData)
        Dim ls = New XPServerCollectionSourceSun(uow, GetType(tDphVykaz))
        UPanelGridVykaz.InitAsParent(ls, GetType(EditDphVykaz), AplikaciaWin, False, False)
        ' The child panel takes the parent panel as an argument, so it is initialised only after
        ' InitAsParent.
        UPanelGridRiadky.InitAsChildPanel(UPanelGridVykaz, "Riadky", GetType(EditDphVykazRiadky), AplikaciaWin, True, False)

        Dim fcs As bStyleFormatConditionStatic

        fcs = New bStyleFormatConditionStatic()
        fcs.Appearance.Options.HighPriority = True
        ' Contains is a substring test, so any description holding this text anywhere gets the
        ' colour. Parse inserts the value as a quoted operand, and ToString turns the criteria
        ' back into the string form Expression expects.
        fcs.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains([Definicia.Popis], ?)", "1.úroveň").ToString
        fcs.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        fcs.Appearance.ForeColor = System.Drawing.Color.FromArgb(106, 13, 173)
        fcs.Appearance.Options.UseForeColor = True
        fcs.ApplyToRow = True
        UPanelGridRiadky.AddFormatCondition(fcs)

        ' Same row-level rule as above, with a different search text and colour.
        fcs = New bStyleFormatConditionStatic()
        fcs.Appearance.Options.HighPriority = True
        fcs.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains([Definicia.Popis], ?)", "2.úroveň").ToString
        fcs.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        fcs.Appearance.ForeColor = System.Drawing.Color.FromArgb(76, 187, 23)
        fcs.Appearance.Options.UseForeColor = True
        fcs.ApplyToRow = True
        UPanelGridRiadky.AddFormatCondition(fcs)

        fcs = New bStyleFormatConditionStatic()
        fcs.Appearance.Options.HighPriority = True
        fcs.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains([Definicia.Popis], ?)", "základnej dane").ToString
        fcs.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        fcs.Appearance.ForeColor = System.Drawing.Color.FromArgb(255, 140, 0)
        fcs.Appearance.Options.UseForeColor = True
        fcs.ApplyToRow = True
        UPanelGridRiadky.AddFormatCondition(fcs)

        UPanelGridVykaz.VypniCopy()


    End Sub
End Class
End Namespace
