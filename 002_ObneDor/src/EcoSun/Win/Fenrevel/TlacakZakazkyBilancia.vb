' Prints the rptZakazkyBilancia report for the tree node whose ParentIndex is 61, using
' EcoSun.Data.tPripad objects. Tlac first sets TypCollection and MainCollection from
' PripravKolekciuNaTlac, which reads the rows marked in the panel grid taken from the parameters.
' Only then does it run the base print step and prepare the report. Init shows the
' BLayoutControlItemSumovat item only for ParentIndex 391 or 392.
Imports DevExpress.XtraSpreadsheet.Import.Xls
Imports ObneDor.Fw.Base.ApplicationBase
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakZakazkyBilancia
    Inherits TlacakEcoSun

    Private uPanelGrid As uPanelGrid
    Private AWE As AplikaciaWinEcoSun

    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return AWE?.AplikaciaDataEcoSun
        End Get
    End Property

    Private ReadOnly Property SumovatelneZostavy As Integer()
        Get
            Return New Integer() {391, 392}
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Init()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        AWE = lAplikaciaWinEcoSun
        ' The unit of work is built from ADE, which is Nothing when AWE is Nothing, so AWE must be
        ' assigned before this line.
        Uow = New EcoSun.Data.UnitOfWorkEcoSun(ADE)

        uPanelGrid = lParamParEcoSun.Panel
        InitializeComponent()
        Init()
    End Sub

    Private Sub Init()
        ' Hiding the item first and then showing it only for the listed indices leaves it hidden
        ' for every other node.
        fw.Win.ExtensionsControl.SetVisibility({BLayoutControlItemSumovat}, False, False)
        If SumovatelneZostavy.Contains(oTlacakTree.ParentIndex) Then fw.Win.ExtensionsControl.SetVisibility({BLayoutControlItemSumovat}, True, True)
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        TypCollection = GetType(EcoSun.Data.tPripad)
        MainCollection = PripravKolekciuNaTlac()

        If MyBase.Tlac(odkial, lcotlacim) Then
            Select Case oTlacakTree.ParentIndex
                Case 61
                    PripravReport("rptZakazkyBilancia", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case Else
                    ' An unhandled ParentIndex yields False only when the base step succeeded.
                    Return False
            End Select
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav <> eTypStav.Vlastne Then Exit Sub

        Select Case oTlacakTree.ParentIndex
            Case 61
                PridajVlastne(oTlacakTree, "rptZakazkyBilancia")
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Each marked tPripad is looked up again by Oid in a new UnitOfWorkEcoSun. Three marked rows
    ''' give three FindObject calls and a collection of three objects bound to that session.
    ''' </summary>
    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        Dim selected As XPCollectionSun = uPanelGrid.DajOznacene(eTypVyberu.Oznacene, Nothing)

        Using lSession = New EcoSun.Data.UnitOfWorkEcoSun(ADE)
            If selected IsNot Nothing Then
                Dim tmpXPCollectionSunDisplay = New XPCollectionSunDisplay(lSession, GetType(EcoSun.Data.tPripad), False)
                For Each obj As EcoSun.Data.tPripad In selected
                    tmpXPCollectionSunDisplay.Add(lSession.FindObject(Of EcoSun.Data.tPripad)(
                                       DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", obj.Oid)))
                Next
                Return tmpXPCollectionSunDisplay
            End If
        End Using
        ' When the panel returns no selection, the fallback collection is built over the form's
        ' Uow without criteria.
        Return New XPCollectionSunDisplay(Uow, GetType(EcoSun.Data.tPripad))
    End Function
End Class
End Namespace
