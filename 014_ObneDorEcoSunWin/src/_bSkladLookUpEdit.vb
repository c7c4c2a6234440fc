' Drop-down for choosing the current warehouse that also refreshes a card grid and the form
' caption to match. Inicializuj must run first: it stores the session, helper object, panel and
' types, and seeds the list with the helper's current warehouse. It then binds the lookup by
' Cislo, showing Cislo and Nazov, and filters the grid. Each later selection writes the chosen
' warehouse back to the helper and rebuilds the grid collection for it.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports System.Windows.Forms
Public Class _bSkladLookUpEdit : Inherits ObneDor.Fw.Win.bGridLookUpEdit
    Private PomCaption As String
    Private SkladCollection As XPCollectionSun
    Private oPomocnyObjekt As Object
    Private KartaCol As XPServerCollectionSourceSun
    Private oUPanelGrid As uPanelGrid
    Private oUow As UnitOfWorkEcoSun
    Private oTypDat As Type
    Private oTypDatSklad As Type
    Friend WithEvents fProperties As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents fPropertiesView As DevExpress.XtraGrid.Views.Grid.GridView
    Private oEditForm As Type
    Public Sub Inicializuj(ByRef lUow As UnitOfWorkEcoSun, ByRef lPomocnyObjekt As PomocnyObjektKarty, ByRef lUPanelGrid As uPanelGrid, ByVal lTypDat As System.Type, ByVal lEditForm As System.Type, ByVal lsklad As System.Type)
        oPomocnyObjekt = lPomocnyObjekt
        oTypDat = lTypDat
        oUow = lUow
        oEditForm = lEditForm
        oUPanelGrid = lUPanelGrid
        oTypDatSklad = lsklad
        SkladCollection = New XPCollectionSun(oUow, lsklad, False)
        SkladCollection.Add(oUow.GetObjectByKey(lsklad, lPomocnyObjekt.AktualnySklad.Oid))
        ' FindForm is Nothing until the control sits on a form, so Inicializuj must be called
        ' after that.
        Dim f As Form = FindForm()
        ' The base caption is kept so each refresh appends the warehouse number to it; for
        ' example, Karty and warehouse 3 give Karty 3.
        PomCaption = f.Text
        ObneDor.Fw.Win.SpolFun.BindXpoGridLookup(Me, "Cislo", New XPServerCollectionSourceSun(oUow, lsklad), Nothing,
                                                  {"Cislo", "Nazov"},
                                                  SkladCollection, 0, "")
        AktulizujNastavenieSkladu()
    End Sub

    Private Sub AktulizujNastavenieSkladu()
        Dim f As bXtraForm = FindForm()
        Dim lAplikaciaWin As AplikaciaWin = f.AplikaciaWin
        f.Text = PomCaption & " " & oPomocnyObjekt.AktualnySklad.Cislo.ToString
        ' Each call builds a new collection limited to rows whose Sklad equals the current
        ' warehouse key and reinitialises the panel with it.
        KartaCol = New XPServerCollectionSourceSun(oUow, oTypDat, CriteriaOperator.Parse("Sklad=? ", oPomocnyObjekt.AktualnySklad.Oid), False)
        KartaCol.DisplayablePropertiesSun = "Sklad;Katalog"
        oUPanelGrid.InitAsParent(KartaCol, oEditForm, lAplikaciaWin, oPomocnyObjekt)
    End Sub

    Private Sub BGridLookUpEditSklad_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EditValueChanged
        If Not EditValue.Equals("-") Then
            oPomocnyObjekt.AktualnySklad = CType(Me.EditValue, tSklad)
            AktulizujNastavenieSkladu()
        End If
    End Sub
    Public Sub New()
    End Sub

    Private Sub InitializeComponent()
        Me.fProperties = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
        Me.fPropertiesView = New DevExpress.XtraGrid.Views.Grid.GridView
        CType(Me.fProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fPropertiesView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fProperties
        '
        Me.fProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.fProperties.Name = "fProperties"
        Me.fProperties.View = Me.fPropertiesView
        '
        'fPropertiesView
        '
        Me.fPropertiesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.fPropertiesView.Name = "fPropertiesView"
        Me.fPropertiesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.fPropertiesView.OptionsView.ShowGroupPanel = False
        CType(Me.fProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fPropertiesView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' Disposes the two collections this control created; the objects passed in are only
    ''' dereferenced.
    ''' </summary>
    Private Sub _bSkladLookUpEdit_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If SkladCollection IsNot Nothing Then
            SkladCollection.Dispose()
            SkladCollection = Nothing
        End If
        If oPomocnyObjekt IsNot Nothing Then
            oPomocnyObjekt = Nothing
        End If
        If KartaCol IsNot Nothing Then
            KartaCol.Dispose()
            KartaCol = Nothing
        End If
        If oUPanelGrid IsNot Nothing Then
            oUPanelGrid = Nothing
        End If
        If oUow IsNot Nothing Then
            oUow = Nothing
        End If
        fProperties = Nothing
        fPropertiesView = Nothing
    End Sub
End Class
