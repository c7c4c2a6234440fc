''' <summary>
''' A panel base control that saves and restores the values of child controls marked for automatic
''' remembering, and prints a layout control with a title header and a page-number footer. Saving
''' and loading go through the UkladanieHodnotZaPanel helper, which reaches the panel only through
''' IZapamatanieHodnoty. It walks the panel's direct controls and the direct children of any
''' bLayoutControl among them. The value store oFormHodnotyXml lives on the panel but is created,
''' filled and released by the helper. The helper exists only when the constructor taking a parent
''' form is used; Load then restores values, and UlozVsetkyHodnoty writes them back.
''' </summary>
Public Class uPanelEmpty
    Implements IZapamatanieHodnoty

    Private Property oFormHodnotyXml As FormHodnotyXml Implements IZapamatanieHodnoty.oFormHodnotyXml
    Private ReadOnly Property CestaMemoXml As String Implements IZapamatanieHodnoty.CestaMemoXml
        Get
            Return oParentForm.LayNew.Cesta
        End Get
    End Property

    ''' <summary>
    ''' -1 is the default before a month is assigned.
    ''' </summary>
    Private _obdobieMesiac As Int32 = -1

    Protected Property ObdobieMesiac As Int32
        Get
            Return _obdobieMesiac
        End Get
        Set(value As Int32)
            _obdobieMesiac = value
        End Set
    End Property

    ''' <summary>
    ''' Zero-padded two-digit text of the month, e.g. 3 gives "03" and 12 gives "12"; the default -1
    ''' gives "-01".
    ''' </summary>
    Protected ReadOnly Property Obdobie As String
        Get
            Return _obdobieMesiac.ToString("D2")
        End Get
    End Property


    ''' <summary>
    ''' Leaves the helper and parent form unset, so Load restores nothing and the value store has no
    ''' path source.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Me.loaded = False
    End Sub

    ''' <summary>
    ''' The parent form must be given here because CestaMemoXml reads its LayNew.Cesta when the
    ''' helper builds the value store.
    ''' </summary>
    Public Sub New(ByVal lParentForm As bXtraForm)
        InitializeComponent()
        oParentForm = lParentForm
        lUkladanieHodnotZaPanel = New UkladanieHodnotZaPanel(Me)
    End Sub

    Private lUkladanieHodnotZaPanel As UkladanieHodnotZaPanel
    Private oParentForm As bXtraForm
    Private FormatMnozstva As String
    Private FormatPredajCeny As String
    Private FormatNakupCeny As String

    ''' <summary>
    ''' The base version only stores the three format strings; because it is Overridable,
    ''' FormatValues re-runs whatever override is in place.
    ''' </summary>
    Public Overridable Sub SetValuesFormat(ByVal lFormatMnozstva As String, ByVal lFormatPredajCeny As String, ByVal lFormatNakupCeny As String)

        FormatMnozstva = lFormatMnozstva
        FormatPredajCeny = lFormatPredajCeny
        FormatNakupCeny = lFormatNakupCeny

    End Sub

    ''' <summary>
    ''' Reapplies the stored formats, but only after SetValuesFormat has supplied a quantity format;
    ''' before that it does nothing.
    ''' </summary>
    Protected Sub FormatValues()
        If FormatMnozstva IsNot Nothing Then
            SetValuesFormat(FormatMnozstva, FormatPredajCeny, FormatNakupCeny)
        End If
    End Sub

    Public Nadpis As String

    Public Sub PrintComponenet(ByVal bLayoutControl As bLayoutControl, Optional ByVal lNadpis As String = "", Optional Landscape As Boolean = True)
        ' The header handler reads Nadpis while pages are generated, so it is set before the
        ' preview is built.
        Nadpis = lNadpis
        Dim printSystem As New DevExpress.XtraPrinting.PrintingSystem()
        Dim link As New DevExpress.XtraPrinting.PrintableComponentLink()
        printSystem.Links.AddRange(New Object() {link})
        link.Component = bLayoutControl
        AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
        AddHandler link.CreateMarginalFooterArea, AddressOf Link_CreateMarginalFooterArea
        link.Margins.Top = 40
        link.Margins.Bottom = 40
        link.Margins.Left = 40
        link.Margins.Right = 40
        link.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        link.Landscape = Landscape

        ' The preview dialog is modal, so the handlers stay attached until the user closes it.
        link.ShowPreviewDialog()
        ' Detaching the handlers stops the link from keeping a reference to this panel.
        RemoveHandler link.CreateMarginalFooterArea, AddressOf Link_CreateMarginalFooterArea
        RemoveHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateMarginalHeaderArea
        link.Dispose()
        link.Dispose()

    End Sub

    ''' <summary>
    ''' Footer shows the page number with the total page count, aligned far (right and bottom) in a
    ''' 100 by 20 box that widens to fit the text.
    ''' </summary>
    Public Sub Link_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim pageInfoBrick As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, _
                "", Color.Black, New RectangleF(0, 0, 100, 20), DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
        pageInfoBrick.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
        pageInfoBrick.AutoWidth = True
        pageInfoBrick.Font = New Font("Tahoma", 8)

    End Sub
    ''' <summary>
    ''' With PageInfo.None the brick prints only the Nadpis text, centred in bold 12 point.
    ''' </summary>
    Public Sub Link_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        Dim pageInfoBrick As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.None, _
                Nadpis, Color.Black, New RectangleF(0, 0, 100, 20), DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Center
        pageInfoBrick.Alignment = DevExpress.XtraPrinting.BrickAlignment.Center
        pageInfoBrick.AutoWidth = True
        pageInfoBrick.Font = New Font("Tahoma", 12, FontStyle.Bold)

    End Sub

    Protected loaded As Boolean

    ''' <summary>
    ''' Restoring is skipped in the designer and when the parameterless constructor left the helper
    ''' unset.
    ''' </summary>
    Private Sub uPanelEmpty_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not Me.DesignMode Then
            If lUkladanieHodnotZaPanel IsNot Nothing Then
                lUkladanieHodnotZaPanel.HodnotyNacitajVsetky()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs the helper from the parent-form constructor.
    ''' </summary>
    Public Sub UlozVsetkyHodnoty()
        lUkladanieHodnotZaPanel.HodnotyUlozVsetky()

    End Sub

    Private Sub uPanelEmpty_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then
            Return
        End If

        lUkladanieHodnotZaPanel.Dispose()
        oParentForm = Nothing

    End Sub

    Public Property RozlisovaciNazovpreHodnoty As String Implements IZapamatanieHodnoty.RozlisovaciNazovpreHodnoty

    ''' <summary>
    ''' When True, HodnotyUlozVsetky returns without writing; loading does not check it.
    ''' </summary>
    Public Property Nedovolene As Boolean Implements IZapamatanieHodnoty.Nedovolene

    Private ReadOnly Property NameObject As String Implements IZapamatanieHodnoty.NameObject
        Get
            Return Me.Name
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh list of direct child controls on each read, so the helper iterates a snapshot
    ''' rather than the live collection.
    ''' </summary>
    Private ReadOnly Property ControlColl As List(Of Control) Implements IZapamatanieHodnoty.ControlColl
        Get
            Dim zoznam As List(Of Control) = New List(Of Control)
            For Each c As Control In Me.Controls

                zoznam.Add(c)

            Next

            Return (zoznam)

        End Get
    End Property

End Class
Public Class UkladanieHodnotZaPanel
    Implements IDisposable

    ''' <summary>
    ''' The owning panel; Dispose clears it, after which the save and load methods cannot run.
    ''' </summary>
    Private ZapamatanieHodnoty As IZapamatanieHodnoty

    Public Sub New(ByVal lZapamatanieHodnoty As IZapamatanieHodnoty)
        ZapamatanieHodnoty = lZapamatanieHodnoty
    End Sub

    ''' <summary>
    ''' Clears any list already in the store, collects current values, then saves, disposes and
    ''' drops the store so the next load reads it fresh. If no control wants remembering, no store
    ''' is created and nothing is written.
    ''' </summary>
    Public Overridable Sub HodnotyUlozVsetky()

        If ZapamatanieHodnoty.Nedovolene Then
            Return
        End If

        ' A store left over from loading still holds the loaded entries; clearing it means only
        ' the current values are written.
        If ZapamatanieHodnoty.oFormHodnotyXml IsNot Nothing Then ZapamatanieHodnoty.oFormHodnotyXml.VycistiZoznam()

        For Each c As Control In ZapamatanieHodnoty.ControlColl
            If TypeOf c Is bLayoutControl Then
                UlozHodnotyPrvkov(CType(c, bLayoutControl))
            Else
                UlozHodnotuPrvku(c)
            End If
        Next

        If ZapamatanieHodnoty.oFormHodnotyXml IsNot Nothing Then
            ZapamatanieHodnoty.oFormHodnotyXml.Uloz()
            ZapamatanieHodnoty.oFormHodnotyXml.Dispose()
            ZapamatanieHodnoty.oFormHodnotyXml = Nothing
        End If

    End Sub

    Private Sub UlozHodnotyPrvkov(ByVal layout As bLayoutControl)
        ' Only one level of layout children is visited; controls nested deeper are not saved.
        For Each p As Control In layout.Controls
            UlozHodnotuPrvku(p)
        Next
    End Sub

    Private Sub UlozHodnotuPrvku(ByVal prvok As Control)
        If TypeOf prvok Is Win.IHodnotaPamatat Then
            Dim lHodnotaPamatat As IHodnotaPamatat = CType(prvok, IHodnotaPamatat)
            If lHodnotaPamatat.HodnotaAutomatickyPamatat Then
                ' Created without reading, because saving rebuilds its contents.
                If ZapamatanieHodnoty.oFormHodnotyXml Is Nothing Then
                    ZapamatanieHodnoty.oFormHodnotyXml = New FormHodnotyXml(ZapamatanieHodnoty, Nothing)
                End If
                ' Controls without a Hodnoty object are skipped when saving.
                If lHodnotaPamatat.Hodnoty IsNot Nothing Then
                    lHodnotaPamatat.Hodnoty.FormHodnoty = ZapamatanieHodnoty.oFormHodnotyXml
                    lHodnotaPamatat.HodnotaUloz()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Releases any earlier store so that the first remembering control triggers a fresh read. The
    ''' store is kept after the loop, so a later save reuses and clears it.
    ''' </summary>
    Public Overridable Sub HodnotyNacitajVsetky()

        If ZapamatanieHodnoty.oFormHodnotyXml IsNot Nothing Then
            ZapamatanieHodnoty.oFormHodnotyXml.Dispose()
            ZapamatanieHodnoty.oFormHodnotyXml = Nothing
        End If

        For Each c As Control In ZapamatanieHodnoty.ControlColl
            If TypeOf c Is bLayoutControl Then
                NacitajHodnotyPrvkov(CType(c, bLayoutControl))
            Else
                NacitajHodnotuPrvku(c)
            End If
        Next

    End Sub

    Private Sub NacitajHodnotyPrvkov(ByVal layout As bLayoutControl)
        For Each p As Control In layout.Controls
            NacitajHodnotuPrvku(p)
        Next
    End Sub

    Private Sub NacitajHodnotuPrvku(ByVal prvok As Control)
        If TypeOf prvok Is Win.IHodnotaPamatat Then
            Dim lHodnotaPamatat As IHodnotaPamatat = CType(prvok, IHodnotaPamatat)
            If lHodnotaPamatat.HodnotaAutomatickyPamatat Then
                If ZapamatanieHodnoty.oFormHodnotyXml Is Nothing Then
                    ZapamatanieHodnoty.oFormHodnotyXml = New FormHodnotyXml(ZapamatanieHodnoty, Nothing)
                    ' Read once per load pass and then shared by every remembering control.
                    ZapamatanieHodnoty.oFormHodnotyXml.Nacitaj()

                End If
                lHodnotaPamatat.Hodnoty.FormHodnoty = ZapamatanieHodnoty.oFormHodnotyXml
                ' UzNacitane stops a control that has already loaded its value from having it
                ' applied again.
                If Not lHodnotaPamatat.Hodnoty.UzNacitane Then
                    lHodnotaPamatat.HodnotaNacitaj()
                End If

            End If
        End If
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ZapamatanieHodnoty = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region


End Class
