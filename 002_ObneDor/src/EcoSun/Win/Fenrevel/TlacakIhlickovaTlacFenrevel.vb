' Runs printing through IhlickovaTlacFenrevel for one print-tree entry, identified by its parent
' index, using records from the grid panel passed in through the parameters. Tlac stores the print
' type, loads records into MainCollection and calls SpracujTlac. The records are tDokladVE with DL
' set, narrowed by the grid-selection mode. SpracujTlac sorts them and writes a file. It then
' either previews the file's text or sends it to the chosen printer, and may mark rows afterwards.
' The form load handler shows the grid-selection, printer and spacing options only for that tree
' entry.
Option Compare Text

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakIhlickovaTlacFenrevel
    Inherits TlacakEcoSun

    Private lObjektRadioVybery As ObjektRadioVybery
    Private uPanelGrid As uPanelGrid

#Region "Declarations"

    Private typTlace As eTypTlace

    ''' <summary>
    ''' Parent index of the tree item this form handles. JeTlacDL, Tlac and DajTypKolekcie all
    ''' compare against it, so for any other index no collection type is chosen and Tlac returns
    ''' False.
    ''' </summary>
    Private indexTlacDL As Integer = 1310

#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The panel is read before ObjektRadioVybery is built because it is passed to it. Uow is
    ''' created last and is what PripravKolekciuNaTlac queries through.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        uPanelGrid = lParamParEcoSun.Panel

        lObjektRadioVybery = New ObjektRadioVybery(uPanelGrid)
        InitializeComponent()

        Me.Uow = New EcoSun.Data.UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
    End Sub

#End Region

#Region "Functions"

    Private ReadOnly Property JeTlacDL As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacDL
        End Get
    End Property

    Private ReadOnly Property DajFocusedRow As XPObjectObneDor
        Get
            Return CType(oTlacakParametreEcoSun.Panel.GridView.GetRow(oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle), XPObjectObneDor)
        End Get
    End Property

    Private ReadOnly Property DajFocusedOrSelectedRows As List(Of XPObjectObneDor)
        Get
            ' Turns the row handles from GetSelectedOrFocusedRows into row objects through
            ' GridView.GetRow.
            Return uPanelGrid.GetSelectedOrFocusedRows.Select(Function(row) CType(uPanelGrid.GridView.GetRow(row), XPObjectObneDor)).ToList
        End Get
    End Property

    Private Sub TlacakKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' All three option items start hidden and are shown only when the tree entry is the
        ' handled one.
        Dim layItems As bLayoutControlItem() = {Me.BLayoutControlItemVyberZGridu, Me.layTlaciaren, Me.layMedzeryNamiestoFF}
        layItems.SetVisibility(False, False)

        If JeTlacDL = True Then
            ZapniViditelnostMoznostiVyberuZGridu()
            ZapniVidelnostVyberuTlaciarne()

            CType({Me.layMedzeryNamiestoFF}, IEnumerable(Of LayoutControlItem)).SetVisibility(True, True)
        End If
    End Sub

    Private Sub ZapniVidelnostVyberuTlaciarne()
        Me.layTlaciaren.SetVisibility(True, True)
        ' Fills the combo with every installed printer name; DajZvolenuTlaciaren later reads the
        ' chosen one from EditValue.
        For Each oPrinter In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            Me.BComboBoxEditTlaciaren.Properties.Items.Add(oPrinter)
        Next
    End Sub

    ''' <summary>
    ''' typTlace is stored first because DajJeLenNahlad reads it inside SpracujTlac to choose
    ''' between preview and real printing. The wait cursor covers only loading the data.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        Me.typTlace = lcotlacim

        Cursor.Current = Cursors.WaitCursor
        TypCollection = DajTypKolekcie()
        MainCollection = PripravKolekciuNaTlac()
        Cursor.Current = Cursors.Default

        Select Case oTlacakTree.ParentIndex
            Case indexTlacDL
                SpracujTlac(CoZobrazit:=Fw.Data.IhlickovaTlac.eIhlickovaTlacCoZobrazit.DL)
            Case Else
                Return False
        End Select

        Return True
    End Function

    Private Sub SpracujTlac(ByVal coZobrazit As Fw.Data.IhlickovaTlac.eIhlickovaTlacCoZobrazit)
        Dim oMC As IEnumerable(Of XPObjectObneDor) = MainCollection?.Cast(Of XPObjectObneDor)()
        ' When MainCollection is Nothing the comparison yields Nothing, which If treats as False,
        ' so nothing is printed.
        If oMC?.Count > 0 Then
            If DajTypKolekcie() Is GetType(EcoSun.Data.tDokladVE) Then
                oMC =
                    oMC.Cast(Of EcoSun.Data.tDokladVE)() _
                        .OrderBy(Function(d) CType(d, EcoSun.Data.tDokladFenrevelShop).Datum.Date) _
                        .ThenBy(Function(d) String.Format("{0} {1}", CType(d, EcoSun.Data.tDoklad).RozvozVarA, CType(d, EcoSun.Data.tDoklad).LinkaVarA)) _
                        .ThenBy(Function(d) CType(d, EcoSun.Data.tDoklad).PoradieVarA)
            End If

            Dim dTlac = DajZvolenuTlaciaren()
            Dim oIhlickovaTlac As New EcoSun.Data.Fenrevel.IhlickovaTlacFenrevel(coZobrazit)

            oIhlickovaTlac.NamiestoFFOdstrankovaniaPridavatPrazdneRiadky = DajPouzitMedzeryNamiestoFF()

            ' Item1 reports whether the file was created, and Item2 is its path, which is used
            ' both for the preview and for printing.
            Dim lTuple As Tuple(Of Boolean, String) = oIhlickovaTlac.VytvorSubor(oMC.ToList())

            If lTuple.Item1 = True Then
                ' nahlad (a subor sa nezobrazi priamo) 
                If DajJeLenNahlad() Then
                    Info.ZobrazitText("Doklad", System.IO.File.ReadAllText(lTuple.Item2), True, True)
                Else
                    oIhlickovaTlac.TlacSubor(dTlac, lTuple.Item2)

                    Dim lZrusit = BCheckEditZrusitX?.EditValue
                    Dim lZvolenyVyberZGridu = Me.DajZvolenyVyberZGridu()

                    ' IsDBNull guards the Boolean cast. Rows are marked with "HODSZ" only after
                    ' real printing, when the check box is on and the mode is Oznacene.
                    If IsDBNull(lZrusit) = False AndAlso CType(lZrusit, Boolean) = True AndAlso lZvolenyVyberZGridu = eAkeZaznamyGridu.Oznacene Then
                        Me.oTlacakParametreEcoSun?.Panel?.HromadneZnackujRiadky("HODSZ")
                    End If
                End If
            End If
        End If
    End Sub

    Private Function DajTypKolekcie() As Type
        Select Case oTlacakTree.ParentIndex
            Case indexTlacDL
                Return GetType(EcoSun.Data.tDokladVE)
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The collection is created for TypCollection, but only the tDokladVE branch fills it; any
    ''' other type returns it empty. The grid filter is added to the query before ToList runs it.
    ''' </summary>
    Private Function PripravKolekciuNaTlac() As XPCollectionSunDisplay
        Dim lCollection As New XPCollectionSunDisplay(Uow,
                                                      TypCollection,
                                                      False)
        Select Case TypCollection
            Case GetType(EcoSun.Data.tDokladVE)
                Dim lDL As IQueryable(Of EcoSun.Data.tDokladVE) = New DevExpress.Xpo.XPQuery(Of EcoSun.Data.tDokladVE)(Uow).
                    Where(Function(d) d.DL)
                lDL = DajDokladyFiltrovanePodlaVlastnehoVyberuZGridu(lDL).
                    Cast(Of EcoSun.Data.tDokladVE)().
                    OrderBy(Function(f) f.Datum)

                lCollection.AddRange(lDL.ToList())            'nacitam data
        End Select

        Return lCollection
    End Function

    ''' <summary>
    ''' Vybrane keeps records whose Oid is among the focused or selected grid rows. Oznacene keeps
    ''' records with OznacX equal to "X". VstupMAMI keeps records whose OznacVx contains the current
    ''' user's Id. Any other mode returns the query unchanged. The caller passes a tDokladVE query
    ''' and casts the result back.
    ''' </summary>
    Private Function DajDokladyFiltrovanePodlaVlastnehoVyberuZGridu(ByVal doklady As IQueryable(Of EcoSun.Data.tDoklad)) As IQueryable(Of EcoSun.Data.tDoklad)
        Select Case DajZvolenyVyberZGridu()
            Case eAkeZaznamyGridu.Vybrane
                Dim lOidyVybranychDokladov As IEnumerable(Of Guid) = DajFocusedOrSelectedRows.Select(Function(d) d.Oid)
                doklady = doklady.Where(Function(f) lOidyVybranychDokladov.Contains(f.Oid))

            Case eAkeZaznamyGridu.Oznacene
                doklady = doklady.Where(Function(f) f.OznacX = "X")

            Case eAkeZaznamyGridu.VstupMAMI
                Dim lLoginUzivatela = Me.Uow.AplikaciaDataEcoSun.AktualnyUzivatel.Id
                doklady = doklady.Where(Function(f) f.OznacVx IsNot Nothing AndAlso f.OznacVx.Contains(lLoginUzivatela))

        End Select

        Return doklady
    End Function

    Private Function DajZvolenyVyberZGridu() As eAkeZaznamyGridu
        Return lObjektRadioVybery.VyberZGridu
    End Function

    Private Function DajZvolenuTlaciaren() As String
        ' An empty string is returned when no printer is chosen, and that empty string is what
        ' TlacSubor receives.
        If Me.BComboBoxEditTlaciaren.EditValue Is Nothing Then
            Return String.Empty
        Else
            Return Me.BComboBoxEditTlaciaren.EditValue.ToString()
        End If
    End Function

    Private Function DajPouzitMedzeryNamiestoFF() As Boolean
        Return Me.BCheckEditMedzeryNamiestoFF.Checked
    End Function

    ''' <summary>
    ''' Only Tlac and AutomatickaTlac send the file to the printer; every other print type shows the
    ''' preview instead.
    ''' </summary>
    Private Function DajJeLenNahlad() As Boolean
        Select Case typTlace
            Case eTypTlace.Tlac, eTypTlace.AutomatickaTlac
                Return False
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' BLayoutControlItem1 is shown only in the Oznacene mode, the same mode in which SpracujTlac
    ''' marks rows after printing.
    ''' </summary>
    Private Sub BRadioGroupVyberZGridu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupVyberZGridu.SelectedIndexChanged
        If Me.DajZvolenyVyberZGridu() = eAkeZaznamyGridu.Oznacene Then
            Me.BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

#End Region

End Class
End Namespace
