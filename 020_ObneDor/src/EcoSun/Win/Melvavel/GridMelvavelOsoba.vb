' Shows person records of type tMelvavelOsoba in a parent grid, with child panels for notes,
' addresses, contacts, children, sacraments, registrations, payments, totals and attachments that
' follow the selected person. The constructor that takes the application object also creates the
' category helper on the parent panel. Load then builds a unit of work and a filtered server-side
' data source, binds the parent grid, and attaches every child panel to it. After that, the
' category helper finishes its setup and shows its tree. Activations after that point reload the
' parent grid.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Melvavel
Public Class GridMelvavelOsoba
    Inherits bXtraFormEcoSun

    Sub New()
        ' Toto volanie je vyžadované Windows Form Designer.
        InitializeComponent()
        ' Ak chcete chceme inicializovat spoločnú logiku v InitializeComponent
    End Sub


    ''' <summary>
    ''' Unlike the parameterless constructor, this one also creates the category helper that Load
    ''' later casts and uses.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované Windows Form Designer.
        InitializeComponent()

        ' Ak chcete chceme inicializovat spoločnú logiku v InitializeComponent
        NastartujKategorie()
    End Sub

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        ' Chaining runs InitializeComponent and the category setup first, and only then copies in
        ' the grid parameters and form mode.
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu

    End Sub

    ''' <summary>
    ''' The helper is tied to the parent panel, this form, a layout item and the layout control, and
    ''' then looks up its category tree; Load calls PoLoade and ZobrazKategoriaStrom on this same
    ''' instance.
    ''' </summary>
    Private Sub NastartujKategorie()
        uPanelGridOsoby.ObjektKategorieHelper = New ObjektKategorie("Osoba.CeleMeno", "Osoba", uPanelGridOsoby, CType(Me, bXtraForm), LayoutControlItem7, BLayoutControl1)
        DirectCast(uPanelGridOsoby.ObjektKategorieHelper, ObjektKategorie).NajdiKategoriaStrom()
    End Sub

    ''' <summary>
    ''' While RefreshPoActivate is False, an activation only sets it to True and does not reload;
    ''' once it is True, each activation reloads the parent grid.
    ''' </summary>
    Private Sub Grid_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If RefreshPoActivate Then
            uPanelGridOsoby.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub

    Private Sub GridOsoba_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tKurzor As Windows.Forms.Cursor

        ' In the designer no unit of work or data source is created.
        If Not Fw.Base.Systemove.IsDesignMode Then
            tKurzor = System.Windows.Forms.Cursor.Current
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            'odstavk pekreslovania
            ModuleSuspendDrawing.SuspendDrawing(Me)

            'nastavime unitofwork
            Dim oUow As New EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
            ' The criteria from DajPodmienkuRoku limit the rows of the parent grid, and with them
            ' the rows the child panels can follow.
            Dim bXPCollection As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(oUow, GetType(tMelvavelOsoba), DajPodmienkuRoku)
            uPanelGridOsoby.InitAsParent(bXPCollection, GetType(EditMelvavelOsoba), AplikaciaWin, False, False)
            uPanelGridOsoby.JeClen = True

            ' The child panels bind to the parent by property name, some through tOsoba field
            ' names and others through literal names. Panels given Nothing get no edit form type.
            RtFpanelPoznamka.InitAsGridChild(uPanelGridOsoby, bXPCollection, tOsoba.Fields.Poznamka.PropertyName, AplikaciaWin)
            ' Ine panely
            uPanelGridAdresy.InitAsChildPanel(uPanelGridOsoby, tOsoba.Fields.Adresy.PropertyName, Nothing, AplikaciaWin, False, False)
            UPanelGridCisla.InitAsChildPanel(uPanelGridOsoby, tOsoba.Fields.KomunikacnyZoznam.PropertyName, Nothing, AplikaciaWin, False, False)
            UPanelGridDeti.InitAsChildPanel(uPanelGridOsoby, "Deti", GetType(EditVyberDieta), AplikaciaWin, False, False)
            UPanelGridKrst.InitAsChildPanel(uPanelGridOsoby, "Krsty", GetType(EditMelvavelKrst), AplikaciaWin, False, False)
            UPanelGridKonfirmacia.InitAsChildPanel(uPanelGridOsoby, "Konfirmacie", GetType(EditMelvavelKonfirmacia), AplikaciaWin, False, False)
            UPanelGridPohreb.InitAsChildPanel(uPanelGridOsoby, "Pohreby", GetType(EditMelvavelPohreb), AplikaciaWin, False, False)
            UPanelGridprihlasený.InitAsChildPanel(uPanelGridOsoby, "Prihlaseny", GetType(EditMelvavelPrihlaseny), AplikaciaWin, False, False)
            UPanelGridOdhlaseny.InitAsChildPanel(uPanelGridOsoby, "Odhlaseny", GetType(EditMelvavelOdhlaseny), AplikaciaWin, False, False)
            UPanelGridVstupeny.InitAsChildPanel(uPanelGridOsoby, "Vstupeny", GetType(EditMelvavelVstupeny), AplikaciaWin, False, False)
            UPanelGridVystupeny.InitAsChildPanel(uPanelGridOsoby, "Vystupeny", GetType(EditMelvavelVystupeny), AplikaciaWin, False, False)
            UPanelGridSobas.InitAsChildPanel(uPanelGridOsoby, "Sobase", GetType(EditVyberSobasiacich), AplikaciaWin, False, False)
            UPanelGridPlatby.InitAsChildPanel(uPanelGridOsoby, "Platby", GetType(EditMelvavelPlatby), AplikaciaWin, False, False)
            UPanelGridSumar.InitAsChildPanel(uPanelGridOsoby, "SumareOsob", Nothing, AplikaciaWin, False, False)
            PanelGridPrilohy.InitAsChildPanel(uPanelGridOsoby, "Prilohy", Nothing, AplikaciaWin, False, False)

            ' This runs only after every child panel is attached. The tree is then shown with
            ' True.
            DirectCast(uPanelGridOsoby.ObjektKategorieHelper, ObjektKategorie).PoLoade()
            DirectCast(uPanelGridOsoby.ObjektKategorieHelper, ObjektKategorie).ZobrazKategoriaStrom(True)

            System.Windows.Forms.Cursor.Current = tKurzor

            'obnova dizajnu
            ModuleSuspendDrawing.ResumeDrawing(Me)
        End If
    End Sub


    ''' <summary>
    ''' Overridable, so a derived form can swap the filter; this version keeps only rows where
    ''' ClenCirkvi is true.
    ''' </summary>
    Overridable Function DajPodmienkuRoku() As CriteriaOperator
        Return CriteriaOperator.Parse("ClenCirkvi = true")
    End Function


End Class
End Namespace
