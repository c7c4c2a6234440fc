' A form, split across partial class files, lets the user filter a grid of delivery documents and
' then either generate collective invoices or change document dates. The second constructor picks
' the movement type and window mode. Init then configures the grid, builds the generator from that
' movement type and hooks the grid's filter callback. PrepniRezimOkna fits captions, field
' visibility and the invoice-type validator to the mode. PovolZakazNiektoreVeci marks the four
' filter buttons whose grid column currently has a filter.
Option Explicit On
Namespace EcoSun.Win.Fenrevel
Partial Public Class GenZberneFA
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Stays 0 unless the second constructor runs, which sets it to 201 or 101 alongside
    ''' GenrTypPoh.
    ''' </summary>
    Private typKodPohybu As Int32 = 0

    ''' <summary>
    ''' Nothing until Init runs; WithEvents lets Handles clauses receive the generator's events.
    ''' </summary>
    Private WithEvents lGenerovanieZbernychFaktur As ObneDor.EcoSun.Data.Fenrevel.GenerovanieZbernychFaktur
    Dim NacialUzOkno As Boolean = False
    ''' <summary>
    ''' Must be assigned before PrepniRezimOkna runs, because that method writes to it without a
    ''' null check.
    ''' </summary>
    Public Property otGenZberParametre As ObneDor.EcoSun.Data.Fenrevel.tGenZberParametre

    Private ReadOnly Property ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            ' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
            Return CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property
    ''' <summary>
    ''' This overload leaves GenrTypPoh and typKodPohybu unset, so Init would build the generator
    ''' with the default GenrTypPoh.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin,
                   ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lJeVE As Boolean,
                   ByVal pPanelGrid As ObneDor.Fw.Win.uPanelGrid,
                   ByVal pRezimOkna As eRezimOkna)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.ParentPanel = pPanelGrid
        ' With pPanelGrid Nothing, lForm is Nothing and the form keeps its own icon; ParentPanel
        ' is still set to Nothing.
        Dim lForm As Form = pPanelGrid?.FindForm()
        If lForm IsNot Nothing Then
            Me.Icon = lForm.Icon
        End If
        RezimOkna = pRezimOkna
        ' True gives GenrTypPoh VE and code 201, False gives PE and 101.
        If lJeVE Then
            Me.GenrTypPoh = ObneDor.EcoSun.Data.eTpoh.VE
            typKodPohybu = 201
        Else
            Me.GenrTypPoh = ObneDor.EcoSun.Data.eTpoh.PE
            typKodPohybu = 101
        End If
    End Sub
    Private Sub Init()
        Me.UPanelGridDoklady.DC_Postfix = "ZBER"
        Me.UPanelGridDoklady.jePrezeraciMod = True
        Me.UPanelGridDoklady.ZobrazitBarNadpis = False
        IncializujForm()
        ' Built after IncializujForm and from GenrTypPoh, so Init has to run after the constructor
        ' that set the movement type.
        lGenerovanieZbernychFaktur =
            New ObneDor.EcoSun.Data.Fenrevel.GenerovanieZbernychFaktur(Me.GenrTypPoh, Me.AplikaciaWin.AplikaciaData)
        Me.UPanelGridDoklady.FuncVyberFilter = AddressOf Me.PovolZakazNiektoreVeci
    End Sub

    ''' <summary>
    ''' A single flag drives every mode difference. Generating turns the invoice-type validator on
    ''' and shows eight parameter items, while date-change mode turns the validator off and hides
    ''' those items.
    ''' </summary>
    Private Sub PrepniRezimOkna()
        Dim lBola As Boolean
        If RezimOkna = eRezimOkna.Generovat Then
            Me.otGenZberParametre.VypniTypFaValidator = False
            lBola = True
            Me.Text = "Generovanie zberných faktúr"
            Me.LayoutControlGroupVyber.Text = "Výber dodacích listov pre zberné faktúry"
            Me.LayoutControlGroupParametre.Text = "Parametre zbernej faktúry"
            Me.BSimpleButtonGeneruj.Text = "Generovať"
        Else
            Me.otGenZberParametre.VypniTypFaValidator = True
            lBola = False
            Me.Text = "Zmena dátumov dokladov"
            Me.LayoutControlGroupVyber.Text = "Výber dodacích listov"
            Me.LayoutControlGroupParametre.Text = "Dátumy"
            Me.BSimpleButtonGeneruj.Text = "Zmeniť dátumy"
        End If
        layPreniestPrilohyDL.ContentVisible = lBola
        LayoutControlItemTypFA.ContentVisible = lBola
        LayoutControlItemMena.ContentVisible = lBola
        BLayoutControlItemTriedeniePoloziek.ContentVisible = lBola
        BLayoutControlItemTriedenieDokladov.ContentVisible = lBola
        LayoutControlItemHS.ContentVisible = lBola
        BLayoutControlItemInfoPolozkaSuma.ContentVisible = lBola
        LayoutControlItemPodlaHS.ContentVisible = lBola
    End Sub
    ''' <summary>
    ''' Clears all four buttons first, so a filter removed since the last call loses its mark. It
    ''' returns False on every call.
    ''' </summary>
    Function PovolZakazNiektoreVeci() As Boolean
        Me.BSimpleButton1.Image = Nothing
        Me.BSimpleButton2.Image = Nothing
        Me.BSimpleButton3.Image = Nothing
        Me.BSimpleButtonPrijemca.Image = Nothing

        Me.BSimpleButton1.ToolTip = Nothing
        Me.BSimpleButton2.ToolTip = Nothing
        Me.BSimpleButton3.ToolTip = Nothing
        Me.BSimpleButtonPrijemca.ToolTip = Nothing

        ' For example, a filter on the date column alone gives BSimpleButton1 the apply icon and
        ' the filter text as its tooltip, while the other three stay blank.
        If Not String.IsNullOrEmpty(ColumndDatum.FilterInfo.FilterString) Then
            Me.BSimpleButton1.Image = My.Resources.apply_16x16
            Me.BSimpleButton1.ToolTip = ColumndDatum.FilterInfo.FilterString
        End If
        If Not String.IsNullOrEmpty(ColumnOrganizacia.FilterInfo.FilterString) Then
            Me.BSimpleButton2.Image = My.Resources.apply_16x16
            Me.BSimpleButton2.ToolTip = ColumnOrganizacia.FilterInfo.FilterString
        End If
        If Not String.IsNullOrEmpty(ColumnTypDL.FilterInfo.FilterString) Then
            Me.BSimpleButton3.Image = My.Resources.apply_16x16
            Me.BSimpleButton3.ToolTip = ColumnTypDL.FilterInfo.FilterString
        End If
        If Not String.IsNullOrEmpty(ColumnOrganizaciaPrijemca.FilterInfo.FilterString) Then
            Me.BSimpleButtonPrijemca.Image = My.Resources.apply_16x16
            Me.BSimpleButtonPrijemca.ToolTip = ColumnOrganizaciaPrijemca.FilterInfo.FilterString
        End If
        Return False
    End Function
End Class
End Namespace
