' Shows one-sided offset records (tJednostrannyZapocet) in a master grid, with two view-only child
' grids for invoices ("Faktury") and credit notes ("Dobropisy"). On load, a unit of work and a
' server-side collection source are created and bound to the parent panel, with
' EditJednostrannyZapocet as its edit form. The child panels are then attached to that parent.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridJednostrannyZapocet
    Inherits bXtraForm
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.EcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Nastavime skupiny tohto gridu
    ''' </summary>
    Private Sub GridJednostrannyZapocet_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In the designer, return early so no unit of work is opened and no data is queried.
        If Systemove.IsDesignMode Then Return

        Dim loUow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim loXPCollection = New XPServerCollectionSourceSun(loUow, GetType(tJednostrannyZapocet))

        ' Both child panels are display-only: marking, new, delete, edit and double-click actions
        ' are off, and their main toolbar is hidden.
        PanelGridFA.NechcemOznacX = True
        PanelGridFA.NovyDisabled = True
        PanelGridFA.VymazDisabled = True
        PanelGridFA.VypniEdit = True
        PanelGridFA.NechcemNovyDvojklik = True
        PanelGridFA.NieBaseGridDvojklik = True
        PanelGridFA.BarHlavny.Visible = False

        PanelGridDO.NechcemOznacX = True
        PanelGridDO.NovyDisabled = True
        PanelGridDO.VymazDisabled = True
        PanelGridDO.VypniEdit = True
        PanelGridDO.NechcemNovyDvojklik = True
        PanelGridDO.NieBaseGridDvojklik = True
        PanelGridDO.BarHlavny.Visible = False

        ' The parent is set up first because each InitAsChildPanel call takes this panel as its
        ' parent.
        PanelGridJednostrannyZapocet.InitAsParent(loXPCollection, GetType(EditJednostrannyZapocet), AplikaciaWin, False, False)
        '  Faktury
        PanelGridFA.InitAsChildPanel(PanelGridJednostrannyZapocet, "Faktury", Nothing, AplikaciaWin, False, False)
        '  Dobropisy
        PanelGridDO.InitAsChildPanel(PanelGridJednostrannyZapocet, "Dobropisy", Nothing, AplikaciaWin, False, False)

        '  abecedné zoradenie dobropisov aby sa začal s faktúrou
        PanelGridDO.GridView.SortInfo.Add(PanelGridDO.GridView.Columns("TypPolozky"), DevExpress.Data.ColumnSortOrder.Ascending)
        ' Rows are sorted first by TypPolozky. They are sorted by Saldo.Datum second only when
        ' that column exists, since Columns returns Nothing for a missing field.
        If PanelGridDO.GridView.Columns("Saldo.Datum") IsNot Nothing Then
            PanelGridDO.GridView.SortInfo.Add(PanelGridDO.GridView.Columns("Saldo.Datum"), DevExpress.Data.ColumnSortOrder.Ascending)
        End If

    End Sub
End Class
End Namespace
