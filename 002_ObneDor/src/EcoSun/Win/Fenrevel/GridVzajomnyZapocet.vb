' Sets up a form that lists tVzajomnyZapocet records in a parent grid with two dependent child
' grids. On load it creates one unit of work and a server-side collection over that type. It then
' locks both child panels against creating, deleting, editing and double-click actions, and hides
' their main bars. Finally it binds the child panels to the parent's "FakturyVystavene" and
' "FakturyDosle" members.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridVzajomnyZapocet
    Inherits bXtraForm

#Region "Premenne"
    ''' <summary>
    ''' The two eAplikaciaTyp values are combined with Or, so the lock names both of them.
    ''' </summary>
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Fenrevel Or eAplikaciaTyp.Demo
#End Region

#Region "Konstruktor"

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je nevyhnutéé pre dizajnér Windows Forms.
        Me.InitializeComponent()

        ' Pridajte všetky inicializácie pod volanie funkcie InitializeComponent().

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        Me.InitializeComponent()

    End Sub

#End Region

#Region "Standardne Udalosti"

    Private Sub GridVzajomnyZapocet_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Stops here in the designer, so no unit of work or data source is created there.
        If Systemove.IsDesignMode Then Exit Sub

        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)

        Dim lXPServerColl As New XPServerCollectionSourceSun(lUow, GetType(tVzajomnyZapocet))

        ' Both child panels get identical flags, which leaves them as view-only lists.
        PanelGridFV.NechcemOznacX = True
        PanelGridFV.NovyDisabled = True
        PanelGridFV.VymazDisabled = True
        PanelGridFV.VypniEdit = True
        PanelGridFV.NechcemNovyDvojklik = True
        PanelGridFV.NieBaseGridDvojklik = True
        PanelGridFV.BarHlavny.Visible = False

        PanelGridFD.NechcemOznacX = True
        PanelGridFD.NovyDisabled = True
        PanelGridFD.VymazDisabled = True
        PanelGridFD.VypniEdit = True
        PanelGridFD.NechcemNovyDvojklik = True
        PanelGridFD.NieBaseGridDvojklik = True
        PanelGridFD.BarHlavny.Visible = False

        ' The parent is initialized first because each child panel receives it as its parent
        ' argument.
        PanelGridVzajomnyZapocet.InitAsParent(lXPServerColl, GetType(EditVzajomnyZapocet), AplikaciaWin, False, False)

        PanelGridFV.InitAsChildPanel(PanelGridVzajomnyZapocet, "FakturyVystavene", Nothing, AplikaciaWin, False, False)

        PanelGridFD.InitAsChildPanel(PanelGridVzajomnyZapocet, "FakturyDosle", Nothing, AplikaciaWin, False, False)

    End Sub

#End Region

End Class
End Namespace
