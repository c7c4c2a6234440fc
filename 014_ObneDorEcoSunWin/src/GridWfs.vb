' Shows tWfs records in a master grid, with dependent grids for their Kroky and each Kroky entry's
' Ukony, plus a Prilohy grid that feeds a PDF panel. On load, a unit of work and a server-side
' collection source for tWfs are built, the master grid is bound to them, and each child grid is
' chained to its parent. When the master grid asks to refresh child data, the focused tWfs decides
' the jePrezeraciMod setting for the attachment grid and the PDF panel.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class GridWfs

    Public ReadOnly Property Wfs As tWfs
        Get
            Return UPanelGridWfs.FocusedObject
        End Get
    End Property

    Public Sub New(lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This constructor map parameters to .GridFormParam properties. 
    ''' Is compatible with case when GridFormParam isn't need to send during invoking constructor but is assigned
    ''' after creating panel instance 
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lGridFormParametre"></param>
    ''' <remarks></remarks>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)

        Me.New(lAplikaciaWin)

        GridFormParam = lGridFormParametre
        ' lGridFormParametre must not be Nothing, because RezimFormu is read from it right after
        ' it is stored.
        RezimFormu = GridFormParam.RezimFormu

    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Stops the data setup from running inside the designer.
        If DesignMode Then Exit Sub

        Dim lUowEcoSun As New UnitOfWorkEcoSun(AplikaciaData)

        Dim lxPCollectionSource As XPServerCollectionSourceSun

        ' The flag only selects which XPServerCollectionSourceSun constructor is called; both take
        ' the same unit of work and tWfs type.
        If AplikaciaDataEcoSun.SpolocneAppData.RALRAREX Then
            lxPCollectionSource = New XPServerCollectionSourceSun(lUowEcoSun, GetType(tWfs), True) 'Pre verzia RALRAREX 
        Else
            lxPCollectionSource = New XPServerCollectionSourceSun(lUowEcoSun, GetType(tWfs))
        End If


        UPanelGridWfs.InitAsParent(lxPCollectionSource, GetType(EditWfs), AplikaciaWin, False, False)

        ' The string names the collection on the parent's focused object, as Wfs.Kroky and
        ' Wfs.Prilohy are read below; Ukony hangs off the Kroky grid, not the tWfs grid.
        UPanelGridKroky.InitAsChildPanel(UPanelGridWfs, "Kroky", GetType(EditWfsKrok), AplikaciaWin, False, False)

        UPanelGridUkonyKroku.InitAsChildPanel(UPanelGridKroky, "Ukony", GetType(EditWfsUkony), AplikaciaWin, False, False)

        UPanelGridFileDokumenty.InitAsChildPanel(UPanelGridWfs, "Prilohy", Nothing, AplikaciaWin, False, False)

        ' The PDF panel takes its files from the Prilohy grid.
        UPanelPdf1.PanelGridPrilohy = UPanelGridFileDokumenty

    End Sub

#Region "Udalosti"


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs)

        Dim lWfs As tWfs = UPanelGridWfs.FocusedObject

        ' With no focused tWfs, a warning is shown and no diagram opens.
        If lWfs IsNot Nothing Then

            Dim lFormWfsDiagram As New FormWfsDiagram(AplikaciaWin)

            lFormWfsDiagram.ZobrazWfsKrokov(lWfs)

            lFormWfsDiagram.ShowDialog()

        Else

            Info.Vystraha(My.Resources.Pro_GridWfs_VyberObjekt)

        End If

    End Sub

#End Region

    Friend Sub obnovpanel()
        UPanelGridWfs.RefreshGrid()
    End Sub


    Private Sub UPanelGridWfs_RefreshChildData() Handles UPanelGridWfs.RefreshChildData

        If Wfs Is Nothing Then Exit Sub

        If Wfs.Kroky Is Nothing Then Exit Sub

        ' With 3 Kroky entries this is True and with 0 it is False; the same value goes to both
        ' panels.
        Dim lJePrezeraci As Boolean = Wfs.Kroky.Count > 0

        UPanelPdf1.jePrezeraciMod = lJePrezeraci
        UPanelGridFileDokumenty.jePrezeraciMod = lJePrezeraci

        UPanelPdf1.ZapniPreNoveSchvalovanie(Wfs.Prilohy, Nothing, False)
    End Sub
End Class
