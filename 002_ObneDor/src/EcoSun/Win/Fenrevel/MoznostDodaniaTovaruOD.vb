' Builds a read-only grid that compares one received document with open orders, matching them by
' stock card. On Load, the data step creates a fresh unit of work and fills an in-memory
' collection of pairing rows. The design step then configures the grid panel and binds it to that
' collection. That order matters because the binding needs xpZoznam to exist first. Nothing shown
' here commits the unit of work.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class MoznostDodaniaTovaruOD
    Inherits Fw.Win.bXtraForm

#Region "Properties"
    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            ' The cast throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
            Return CType(AplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property
#End Region

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(pAplikaciaWin As Fw.Win.AplikaciaWin, pParentForm As Form, pDokladOid As Guid)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Icon = pParentForm.Icon
        ' The document key is kept until Load, when InicializaciaData looks the document up.
        DokladOid = pDokladOid
    End Sub

    Private ReadOnly DokladOid As Guid
    Private Uow As Data.UnitOfWorkEcoSun
    Private xpZoznam As XPCollectionSun(Of tMoznostDodaniaTovaruOD)

#Region "Udalosti"
    Private Sub InicializaciaData()
        Uow = New Data.UnitOfWorkEcoSun(ADE)
        xpZoznam = New XPCollectionSun(Of tMoznostDodaniaTovaruOD)(Uow, False)

        Dim pr As tDokladPE = Uow.FindObjectByOid(Of tDokladPE)(DokladOid, False)
        ' If the document is missing, the collection stays empty and the grid still binds to it.
        If pr Is Nothing Then Return

        ' Open orders are those whose Vybavena flag is neither "V" nor "+".
        Dim lObjednavky As List(Of tDokladODPFV) = (From obj As tDokladODPFV In (New XPQuery(Of tDokladODPFV)(Uow)) Where (obj.Vybavena <> "V" And obj.Vybavena <> "+") Select obj).ToList
        Dim lPol As New List(Of tPolOPF)
        For Each Objednavka As tDokladODPFV In lObjednavky
            lPol.AddRange((From pol As tPolOPF In Objednavka.Polozky.OfType(Of tPolOPF) Where pol.SkladKarta IsNot Nothing Select pol).ToList)
        Next

        For Each Polozka As tPolFS In pr.Polozky.OfType(Of tPolFS).Where(Function(x) CType(x, tPol).SkladKarta IsNot Nothing)
            ' Each received line yields one row per open order line with the same card, so 2
            ' received lines and 3 order lines for one card give 6 rows.
            For Each vysObj As tPolOPF In lPol.Where(Function(x) CType(x, tPol).SkladKarta.Oid.Equals(CType(Polozka, tPol).SkladKarta.Oid))
                Dim NovyDoklad As New Data.Fenrevel.tMoznostDodaniaTovaruOD(Uow) With {.Doklad = pr}
                NovyDoklad.Dodane = Polozka.Prijem
                NovyDoklad.Order = vysObj.DokladODPFV
                ' Outstanding quantity is ordered minus delivered, for example 10 - 4 = 6.
                NovyDoklad.Objednane = vysObj.Vydaj - vysObj.Dodane
                NovyDoklad.Karta = vysObj.SkladKarta
                xpZoznam.Add(NovyDoklad)
            Next
        Next
    End Sub

    Private Sub InicializaciaDesign()
        UPanelGridZoznam.NechcemOznacX = True
        UPanelGridZoznam.NovyDisabled = True
        UPanelGridZoznam.VymazDisabled = True
        UPanelGridZoznam.VypniEdit = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.ZobrazitBarNadpis = False
        UPanelGridZoznam.NieBaseGridDvojklik = True
        UPanelGridZoznam.PozeranieDisabled = True
        UPanelGridZoznam.InitAsParent(xpZoznam, Nothing, AplikaciaWin, False, False, Nothing)
    End Sub

    Private Sub MoznostDodaniaTovaruOD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This skips queries while the form is opened in the designer.
        If Systemove.IsDesignMode Then Return
        InicializaciaData()
        InicializaciaDesign()
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Me.Close()
    End Sub
#End Region

End Class
End Namespace
