' The list windows that MostikWinVtzDll registers (menu entries and the tables' GridForm) and that came without a file
' of their own: each shows its table's records in its list panel (the module's panel of that name where one exists,
' else the framework's uPanelGrid) and opens a record in the edit window the bridge binds to the table, as
' GridVzorovyText does. A table the bridge gives no edit window opens in the framework's generic record editor.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz

    ''' <summary>
    ''' Base of the ten list windows below: each subclass only chooses the panel, record type, edit
    ''' type and caption, and gets two constructors. The one taking GridFormParametre also applies
    ''' the mode. The panel is placed in the constructor but gets its data only on Load.
    ''' </summary>
    Public MustInherit Class GridVtzZoznam
        Inherits bXtraForm

        ''' <summary>
        ''' The subclass's panel instance, added to this form's Controls and docked to fill it. It
        ''' is the one control the form shows.
        ''' </summary>
        Protected WithEvents PanelZoznam As uPanelGrid
        Private ReadOnly _TypZaznamu As Type
        ''' <summary>
        ''' Passed on unchanged to InitAsParent on Load. GridVonkajsieVplyvy and GridDruhPrehliadky
        ''' pass Nothing here.
        ''' </summary>
        Private ReadOnly _TypEdit As Type

        ''' <summary>
        ''' The panel is created by the subclass's constructor call before this runs, so it exists
        ''' and is docked before any parameters are applied or Load fires.
        ''' </summary>
        Protected Sub New(lAplikaciaWin As AplikaciaWin, lPanel As uPanelGrid, lTypZaznamu As Type, lTypEdit As Type, lNadpis As String)
            MyBase.New(lAplikaciaWin)
            _TypZaznamu = lTypZaznamu
            _TypEdit = lTypEdit
            Text = lNadpis
            PanelZoznam = lPanel
            PanelZoznam.Dock = DockStyle.Fill
            Controls.Add(PanelZoznam)
        End Sub

        ''' <summary>As the module's list windows do: the form's mode comes from the parameters.</summary>
        Protected Sub NastavParametre(lGridFormParametre As GridFormParametre)
            ' The mode is read from the parameters just stored, so both stay consistent for the
            ' panel's later use.
            GridFormParam = lGridFormParametre
            RezimFormu = GridFormParam.RezimFormu
        End Sub

        ''' <summary>Each load creates its own unit of work (as GridVzorovyText).</summary>
        Private Sub GridVtzZoznam_Load(sender As Object, e As EventArgs) Handles Me.Load
            ' The collection below is bound to this unit of work, so the records shown and any
            ' opened from the list share one session per load.
            Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' Binds a server-mode collection of the window's record type and hands over the edit
            ' type. The two trailing False flags are passed as they stand.
            PanelZoznam.InitAsParent(New XPServerCollectionSourceSun(uow, _TypZaznamu), _TypEdit, AplikaciaWin, False, False)
        End Sub

    End Class

    Public Class GridNedostatok
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            ' The caption and the three types are fixed per window. Here the panel is the module's
            ' own uPanelGridNedostatok rather than the generic uPanelGrid.
            MyBase.New(lAplikaciaWin, New uPanelGridNedostatok, GetType(tNedostatok), GetType(EditNedostatok), "Nedostatky")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            ' Chains to the plain constructor first, so the panel is built and added before
            ' NastavParametre sets the mode, and both happen before Load binds the data.
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridMeranie
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin, New uPanelGridMeranie, GetType(tMeranie), GetType(EditMeranie), "Definície meraní")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridSkolenieOpakovane
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin, New uPanelGridSkolenieOpakovane, GetType(tSkolenieOpakovane), GetType(EditSkolenieOpakovane), "Štatistika školení")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridSablonaReviznejSpravy
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            ' Uses the framework's generic uPanelGrid, as do GridVonkajsieVplyvy, GridSkupinaUTZ
            ' and GridDruhKontroly.
            MyBase.New(lAplikaciaWin, New uPanelGrid, GetType(tSablonaReviznejSpravy), GetType(EditSablonaReviznejSpravy), "Šablóny revíznych správ")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridDruhNedostatkuV3
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            ' The record type is tDruhNedostatku, but the panel and edit classes carry the V3
            ' suffix.
            MyBase.New(lAplikaciaWin, New uPanelGridDruhNedostatku3, GetType(tDruhNedostatku), GetType(EditCisDruhNedostatkuV3), "Číselník nedostatkov")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridVonkajsieVplyvy
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            ' Generic panel and no edit type, so nothing here binds an edit window for
            ' tVplyvProstredia.
            MyBase.New(lAplikaciaWin, New uPanelGrid, GetType(tVplyvProstredia), Nothing, "Vonkajšie vplyvy")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridSkupinaUTZ
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin, New uPanelGrid, GetType(tSkupinaUtz), GetType(EditSkupinaUTZ), "Skupiny UTZ")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridOpravnenieOrganizacia
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            ' The record type is tOpravneniaOrganizacie (plural), while the panel and edit classes
            ' use the singular name.
            MyBase.New(lAplikaciaWin, New uPanelGridOpravnenieOrganizacia, GetType(tOpravneniaOrganizacie), GetType(EditOpravnenieOrganizacia), "Oprávnenia organizácie")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridDruhPrehliadky
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            ' Has its own panel but no edit type, the second window of the ten without one.
            MyBase.New(lAplikaciaWin, New uPanelGridDruhPrehliadky, GetType(tDruhPrehliadky), Nothing, "Druhy prehliadok")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

    Public Class GridDruhKontroly
        Inherits GridVtzZoznam

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            ' Generic panel with an edit window, EditCisDruhKontroly, bound to tDruhKontroly.
            MyBase.New(lAplikaciaWin, New uPanelGrid, GetType(tDruhKontroly), GetType(EditCisDruhKontroly), "Definície kontrol")
        End Sub

        Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
            ' Same pattern as every subclass: plain constructor first, then the parameters.
            Me.New(lAplikaciaWin)
            NastavParametre(lGridFormParametre)
        End Sub

    End Class

End Namespace
