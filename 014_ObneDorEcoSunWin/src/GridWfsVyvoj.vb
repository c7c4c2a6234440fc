' Shows tWfs records in a parent grid panel backed by a server-side collection source in its own
' unit of work, with child panels for AktualneUkony, Kroky and Prilohy, and a panel of Ukony
' chained under Kroky. The form can open one reusable FormWfsCasovac window and a modal diagram of
' the focused record. Other code can reload the main grid through obnovpanel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridWfsVyvoj

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' lGridFormParametre must not be Nothing, because its RezimFormu is read right after it is
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' In the designer no data exists, so the load exits before any unit of work or panel is set
    ''' up.
    ''' </summary>
    Private Sub GridHS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then
            Exit Sub
        End If

        '-------vytvorim UnitOfWork ktory bude drzat data-------
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)

        '-------xpo server collectionsource--------------------
        Dim lXPServerCollectionSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUow, GetType(tWfs))

        '-------panel init-------------------------------------
        Me.UPanelGridWfs.InitAsParent(lXPServerCollectionSource, GetType(EditWfs), Me.AplikaciaWin, False, False)
        Me.UPanelGridAktualneUkony.InitAsChildPanel(Me.UPanelGridWfs, "AktualneUkony", GetType(EditWfsUkony), Me.AplikaciaWin, False, False)
        Me.UPanelGridKroky.InitAsChildPanel(UPanelGridWfs, "Kroky", GetType(EditWfsKrok), AplikaciaWin, False, False)
        ' This panel is chained to UPanelGridKroky rather than UPanelGridWfs, so UPanelGridKroky
        ' must be initialised first.
        UPanelGridUkonyKroku.InitAsChildPanel(UPanelGridKroky, "Ukony", GetType(EditWfsUkony), AplikaciaWin, False, False)
        ' Nothing is passed as the edit form type here, unlike the other panels.
        Me.UPanelGridFileDokumenty.InitAsChildPanel(Me.UPanelGridWfs, "Prilohy", Nothing, Me.AplikaciaWin, False, False)
    End Sub


    ''' <summary>
    ''' Keeps the single FormWfsCasovac instance between clicks.
    ''' </summary>
    Dim lWfsCasovac As FormWfsCasovac

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        ' A form that was closed and disposed throws on Show, so the reference is cleared and the
        ' next block builds a new window.
        If Not lWfsCasovac Is Nothing Then
            Try
                lWfsCasovac.Show()
            Catch ex As Exception
                lWfsCasovac = Nothing
            End Try
        End If

        If lWfsCasovac Is Nothing Then
            lWfsCasovac = New FormWfsCasovac(Me.AplikaciaWin, Me)
            lWfsCasovac.Show()
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs)
        ' When no row is focused, this is Nothing and a warning is shown instead of the diagram.
        Dim lWfs As tWfs = CType(UPanelGridWfs.FocusedObject, tWfs)
        If Not lWfs Is Nothing Then
            Dim lFormWfsDiagram As New FormWfsDiagram(AplikaciaWin)
            lFormWfsDiagram.ZobrazWfsKrokov(lWfs)
            lFormWfsDiagram.ShowDialog()
        Else
            Info.Vystraha(My.Resources.Pro_GridWfs_VyberObjekt)
        End If
    End Sub

    ''' <summary>
    ''' This is Friend so other forms can reload the main grid; FormWfsCasovac receives this form in
    ''' its constructor.
    ''' </summary>
    Friend Sub obnovpanel()
        Me.UPanelGridWfs.RefreshGrid()
    End Sub


End Class
