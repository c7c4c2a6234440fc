' Defines a grid form for CRM documents and two variants that differ only in document kind,
' caption, layout key, postfix and the persistent type they list. Construction calls the
' overridable Inicializuj, which creates the unit of work and, in the variants, the server
' collection HSCol built on it; PoInicializuj then adds the case description to the caption. When
' the form loads, the main grid panel is bound to HSCol with EditDokladCrm as its editor. The
' attachment and note tabs are filled when a page is initialised, as children of that panel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.Utils.Design
Imports DevExpress.XtraEditors.Design
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.Utils.Extensions
Imports DevExpress.Utils.Svg
Imports ObneDor.Utility
Imports System.ComponentModel.DataAnnotations

Public Class GridDokladyCrm
    Inherits bXtraFormEcoSun

    Public DruhDokladuCrm As DruhDokladuCrm
    Public HSCol As XPServerCollectionSourceSun
    Public uow As UnitOfWorkEcoSun

    Public sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Tento hovor je vyžadován Windows Kurzorom a strom Componenet Designer.
        InitializeComponent()

        ' Doplňte akékoľvek inicializácie po volaní InitializeComponent().
        Inicializuj()

    End Sub

    ''' <summary>
    ''' Me.New(lAplikaciaWin) already runs Inicializuj once before GridFormParam is set; the call
    ''' below runs it again, so Projekt is set and uow, and in the variants HSCol, are created anew.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)

        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
        Inicializuj()

    End Sub


    Public Overridable Sub Inicializuj()
        If Not Me.GridFormParam Is Nothing Then
            ' PomocnyObjekt must be a tPripad or Nothing; CType throws for any other type, while
            ' Nothing leaves Projekt empty.
            Me.UPanelGridDokladyCrm.Projekt = CType(Me.GridFormParam.PomocnyObjekt, Data.tPripad)
        End If
        ' A fresh unit of work on every call; the variants build HSCol on it right after
        ' MyBase.Inicializuj, so it has to exist first.
        Me.uow = New UnitOfWorkEcoSun(AplikaciaData)
     End Sub

    ''' <summary>
    ''' The variants call this last in Inicializuj, after resetting Me.Text, so the case suffix is
    ''' added once to a fresh caption on each pass.
    ''' </summary>
    Public Overridable Sub PoInicializuj()
        If Not Me.UPanelGridDokladyCrm.Projekt Is Nothing Then
            Me.Text = Me.Text & " z pripad " & Me.UPanelGridDokladyCrm.Projekt.Popis
        End If
    End Sub

    ''' <summary>
    ''' Tab content is created here, when the page is initialised, rather than with the form.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPrilohy Then
            Dim panelPrilohy As New uPanelGridFileEcoSun
            page.AddPanel(panelPrilohy, LayNew)
            ' The attachments panel follows the current row of the main grid panel under the key
            ' Prilohy.
            panelPrilohy.InitAsChildPanel(Me.UPanelGridDokladyCrm, "Prilohy", Nothing, AplikaciaWin, False, False)
        ElseIf page Is BXtraTabPoznamka Then
            Dim userControl As New RTFpanel()
            page.AddUserControl(userControl, Nothing)
            ' The note editor works on the TextPolozky field of the main grid's rows through the
            ' same HSCol.
            userControl.InitAsGridChild(Me.UPanelGridDokladyCrm, Me.HSCol, "TextPolozky", Me.AplikaciaWin)
        End If
    End Sub

End Class

Public Class GridDokladyCrmExterne
    Inherits GridDokladyCrm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
    End Sub

    Public Overrides Sub Inicializuj()
        MyBase.Inicializuj()
        Me.Text = "Fakturačné doklady"
        Me.DruhDokladuCrm = DruhDokladuCrm.FA
        Me.UPanelGridDokladyCrm.DruhDokladuCrm = Me.DruhDokladuCrm
        Me.UPanelGridDokladyCrm.DC_Postfix = "FA"
        ' The document kind doubles as the layout key.
        Me.TypLayout = Me.DruhDokladuCrm
        Me.HSCol = New XPServerCollectionSourceSun(uow, GetType(tDokladyCrmExt))
        Me.PoInicializuj()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

    End Sub

    Private Sub GridHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs at Load, after construction has already set HSCol.
        Me.UPanelGridDokladyCrm.InitAsParent(Me.HSCol, GetType(EditDokladCrm), Me.AplikaciaWin, False, False)

    End Sub

End Class

Public Class GridDokladyCrmObjednavky
    Inherits GridDokladyCrm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
    End Sub

    Public Overrides Sub Inicializuj()
        MyBase.Inicializuj()
        Me.Text = "Objednávkové doklady"
        Me.DruhDokladuCrm = Data.DruhDokladuCrm.obj
        Me.UPanelGridDokladyCrm.DC_Postfix = "OBJ"
        Me.UPanelGridDokladyCrm.DruhDokladuCrm = Me.DruhDokladuCrm
        Me.TypLayout = Me.DruhDokladuCrm
        ' Same setup as the invoice variant, but listing order documents with postfix OBJ.
        Me.HSCol = New XPServerCollectionSourceSun(uow, GetType(tDokladyCrmObj))
        Me.PoInicializuj()

    End Sub

    Private Sub GridHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UPanelGridDokladyCrm.InitAsParent(Me.HSCol, GetType(EditDokladCrm), Me.AplikaciaWin, False, False)
    End Sub

End Class
