' Provides the edit form for a person's certificate, tOsvedcenieOsoba, with two child grids
' listing its training types and permission groups. The constructor picks an optional person, and
' Load copies it into the edited object and locks the person lookup. Choosing a repeated-training
' definition in BLookUpEditXnoOpakovaneSkolenie deletes both child collections and rebuilds them
' from that definition's types and groups. Editing a date cell in the training-type grid
' recomputes the next training date from the interval stored for that type and commits the row at
' once. The public flag nerobRefres and the Loaded check let both event handlers skip work while
' rows are being created or the form is loading.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.Systemove


Namespace EcoSun.Win.Vtz
Public Class EditOsvedcenieOsoba


#Region "Obsluha formulara"

    ''' <summary>
    ''' While True, the lookup and grid-cell handlers exit at once; the find-or-create helpers raise
    ''' it around assigning OsvedcenieOsoba on a new row and reset it afterwards.
    ''' </summary>
    Public nerobRefres As Boolean = False

    Public ReadOnly Property EditObjectOsvedcenieOsoba() As tOsvedcenieOsoba
        Get
            ' Cast of the base EditObject, so it is Nothing or fails if the base edits some other
            ' type.
            Return CType(EditObject, tOsvedcenieOsoba)
        End Get
    End Property

    Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' PomocnyObjekt takes precedence over ParentObject; a non-tOsoba PomocnyObjekt leaves no
    ''' person, because ParentObject is then never examined.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        If Not IsDesignMode Then

            InitProperties()
            If EDP.PomocnyObjekt IsNot Nothing Then
                If TypeOf EDP.PomocnyObjekt Is tOsoba Then
                    lPomocnyObjektOsoba = CType(EDP.PomocnyObjekt, tOsoba)
                End If
            Else
                If EDP.ParentObject IsNot Nothing Then
                    If TypeOf EDP.ParentObject Is tOsoba Then
                        lPomocnyObjektOsoba = CType(EDP.ParentObject, tOsoba)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub InitProperties()
        ' The person lookup offers every tOsoba in the edit unit of work, and the definition
        ' lookup below every tCisDefiniciaSkolenia.
        BindXpoLookup(BLookUpEditXnoOsoba, tOsoba.Fields.PriezviskoMenoTitul.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tOsoba)), (tOsvedcenieOsoba.Fields.Osoba).PropertyName & "!", tOsoba.Fields.PriezviskoMenoTitul.PropertyName, (tOsoba.Fields.Organizacia).Nazov.PropertyName)
        BindXpoTextEdit(BTextEditCislo, tOsvedcenieOsoba.Fields.Cislo.PropertyName)
        BindXpoTextEdit(BTextEditNazov, tOsvedcenieOsoba.Fields.Nazov.PropertyName)
        BindXpoLookup(BLookUpEditXnoOpakovaneSkolenie, tCisDefiniciaSkolenia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tCisDefiniciaSkolenia)), (tOsvedcenieOsoba.Fields.OpakovaneSkolenie).PropertyName & "!", tCisDefiniciaSkolenia.Fields.Nazov.PropertyName, tCisDefiniciaSkolenia.Fields.Skratka.PropertyName)
        BindXpoCheckEdit(BCheckEditNezahrnatDoPlanuSkol, tOsvedcenieOsoba.Fields.NezahrnatDoPlanuSkol.PropertyName)
        ' lGridView must be set after SetGridPanels has initialised the panel, so the WithEvents
        ' handler below receives CellValueChanged from the training-type grid.
        SetGridPanels()
        lGridView = UPanelDruhSkoleniaOsoba.GridView
    End Sub


    Private Sub SetGridPanels()
        'Grid - DruhSkolenia - xpCollection / bez indexov
        UPanelDruhSkoleniaOsoba.InitAsChildEdit(EditObject, tOsvedcenieOsoba.Fields.DruhySkoleniaOsoba.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        'Grid - SkupinaSkolenia - xpCollection / bez indexov
        UPanelSkupinaOpravneniaOsoba.InitAsChildEdit(EditObject, tOsvedcenieOsoba.Fields.Skupiny.PropertyName, Nothing, AplikaciaWin, True, Nothing, True)

        ' Column and button setup runs only at runtime; in design mode both panels are just bound
        ' as child editors.
        If Not IsDesignMode Then

            Dim stlpceEditovatelne As List(Of String)
            stlpceEditovatelne = New List(Of String)
            stlpceEditovatelne.Add(tDruhSkoleniaOsoba.Fields.DatumPoslednehoSkolenia.PropertyName)
            ' Only these two date columns stay editable; the CellValueChanged handler relies on
            ' their field names.
            stlpceEditovatelne.Add("DatumNasledujucehoSkolenia")

            UPanelDruhSkoleniaOsoba.SetColumnsEditable(stlpceEditovatelne)

            ' New, edit and copy buttons are hidden in both grids, and double-click is switched
            ' off below, so rows here come from RefreshDruhSkupinaOsvedcenia.
            UPanelDruhSkoleniaOsoba.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelDruhSkoleniaOsoba.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelDruhSkoleniaOsoba.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            Dim stlpceEditovatelne2 As List(Of String)
            stlpceEditovatelne2 = New List(Of String)
            stlpceEditovatelne2.Add(tSkupinaOpravneniaOsoba.Fields.MaOpravnenie.PropertyName)
            stlpceEditovatelne2.Add("Datum")
            UPanelSkupinaOpravneniaOsoba.SetColumnsEditable(stlpceEditovatelne2)

            UPanelSkupinaOpravneniaOsoba.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelSkupinaOpravneniaOsoba.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelSkupinaOpravneniaOsoba.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelDruhSkoleniaOsoba.NieBaseGridDvojklik = True
            UPanelSkupinaOpravneniaOsoba.NieBaseGridDvojklik = True
        End If


    End Sub

    Private Sub NovyZaznam()
        ' Only for a new record is NovyKopia set on the button control; other edit modes leave it
        ' unchanged.
        If EditMod = EditMod.Novy Then
            UcStyriEditTlacitka1.NovyKopia = True
        End If
    End Sub


    'Objekt, ktory moze vyuzit volajuci formular na predvyplnenie poloziek
    Private lPomocnyObjektOsoba As tOsoba

    Private Sub EditOsvedcenieOsoba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lOsoba As tOsoba = Nothing

        If lPomocnyObjektOsoba IsNot Nothing Then
            ' The person is reloaded by Oid inside EditUnitOfWork so that the reference assigned
            ' to the edited object belongs to the same XPO session.
            lOsoba = EditUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektOsoba.Oid))
        End If

        If lOsoba IsNot Nothing Then
            EditObjectOsvedcenieOsoba.Osoba = lOsoba

            ' The person lookup is disabled only after a person was actually assigned, so a form
            ' opened without a person stays freely editable.
            If EditObjectOsvedcenieOsoba.Osoba IsNot Nothing Then
                BLookUpEditXnoOsoba.Enabled = False
            End If
        End If


        NovyZaznam()

    End Sub

#End Region

#Region " Aktualizacia DruhSkupinaOsvedcenia"
    ''' <summary>
    ''' Returns Nothing when either argument is Nothing. Otherwise it looks up the row for this type
    ''' and certificate; a missing one is created with today as the last training date and the
    ''' person's organization (Nothing if there is no person), then saved. An existing one is added
    ''' back into the certificate's collection.
    ''' </summary>
    Private Function NajdiVytvorDruhSkoleniaOsoba(ByVal druhSkolenia As tDruhSkolenia, ByVal osvedcenieOsoba As tOsvedcenieOsoba) As tDruhSkoleniaOsoba
        Dim result As tDruhSkoleniaOsoba

        If druhSkolenia Is Nothing Or osvedcenieOsoba Is Nothing Then
            result = Nothing
        Else
            result = EditUnitOfWork.FindObject(Of tDruhSkoleniaOsoba)(CriteriaOperator.Parse("DruhSkolenia=? And OsvedcenieOsoba=?", druhSkolenia, osvedcenieOsoba))
            If result Is Nothing Then
                result = New tDruhSkoleniaOsoba(EditUnitOfWork)
                result.DruhSkolenia = druhSkolenia
                ' Raised before linking the row to the certificate so that changes this causes do
                ' not re-enter the handlers.
                nerobRefres = True
                result.OsvedcenieOsoba = osvedcenieOsoba
                result.DatumPoslednehoSkolenia = Today()
                result.OrganizaciaVCaseSkolenia = osvedcenieOsoba?.Osoba?.Organizacia
                result.Save()
            Else
                osvedcenieOsoba.DruhySkoleniaOsoba.Add(result)
            End If
        End If
        ' Reset on every path, including the Nothing case.
        nerobRefres = False

        Return result

    End Function


    ''' <summary>
    ''' Same find-or-create rule as above for permission groups, but without dates or organization;
    ''' the flag is reset only inside the non-Nothing branch.
    ''' </summary>
    Private Function NajdiVytvorSkupinuSkoleniaOsoba(ByVal skupinaSkolenia As tCisDefSkoleniaSkupina, ByVal osvedcenieOsoba As tOsvedcenieOsoba) As tSkupinaOpravneniaOsoba
        Dim result As tSkupinaOpravneniaOsoba

        If skupinaSkolenia Is Nothing Or osvedcenieOsoba Is Nothing Then
            result = Nothing
        Else
            result = EditUnitOfWork.FindObject(Of tSkupinaOpravneniaOsoba)(CriteriaOperator.Parse("SkupinaOpravnenia=? And OsvedcenieOsoba=?", skupinaSkolenia, osvedcenieOsoba))
            If result Is Nothing Then
                result = New tSkupinaOpravneniaOsoba(EditUnitOfWork)
                result.SkupinaOpravnenia = skupinaSkolenia
                nerobRefres = True
                result.OsvedcenieOsoba = osvedcenieOsoba
                result.Save()
            Else
                osvedcenieOsoba.Skupiny.Add(result)
            End If

            nerobRefres = False
        End If

        Return result

    End Function

    ''' <summary>
    ''' A Nothing definition leaves both collections untouched. Otherwise all existing type and
    ''' group rows of the certificate are deleted first, then recreated one per tCisDefSkoleniaDruh
    ''' and tCisDefSkoleniaSkupina linked to the definition's Oid.
    ''' </summary>
    Private Sub RefreshDruhSkupinaOsvedcenia(ByVal refreshPodlaDefinicie As tCisDefiniciaSkolenia)
        Dim lDruhyVis As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Dim lSkupinyVis As DevExpress.XtraLayout.Utils.LayoutVisibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        If refreshPodlaDefinicie Is Nothing Then Return

        EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.DruhySkoleniaOsoba)
        EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.Skupiny)

        If refreshPodlaDefinicie.DruhySkoleni IsNot Nothing Then
            ' The definition's own collections only decide whether to query; the rows themselves
            ' come from a fresh XPCollectionSun filtered by the definition.
            If refreshPodlaDefinicie.DruhySkoleni.Count > 0 Then

                Dim skupinaDruhSkolenia As New XPCollectionSun(EditUnitOfWork, GetType(tCisDefSkoleniaDruh), CriteriaOperator.Parse("DefiniciaSkolenia=?", refreshPodlaDefinicie.Oid))
                For Each druhSkolenia As tCisDefSkoleniaDruh In skupinaDruhSkolenia
                    NajdiVytvorDruhSkoleniaOsoba(druhSkolenia.DruhSkolenia, EditObjectOsvedcenieOsoba)

                Next

                lDruhyVis = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lDruhyVis = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            lDruhyVis = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        If refreshPodlaDefinicie.Skupiny IsNot Nothing Then
            If refreshPodlaDefinicie.Skupiny.Count > 0 Then

                Dim skupinaSkupinaOpravneniaOsoba As New XPCollectionSun(EditUnitOfWork, GetType(tCisDefSkoleniaSkupina), CriteriaOperator.Parse("DefiniciaSkolenia=?", refreshPodlaDefinicie.Oid))
                For Each skupinaSkolenia As tCisDefSkoleniaSkupina In skupinaSkupinaOpravneniaOsoba
                    NajdiVytvorSkupinuSkoleniaOsoba(skupinaSkolenia, EditObjectOsvedcenieOsoba)
                Next

                lSkupinyVis = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lSkupinyVis = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            lSkupinyVis = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The visibilities computed above, Never for an empty or missing collection, are handed on
        ' here.
        NastavGridPanely(lDruhyVis, lSkupinyVis)


    End Sub


    ''' <summary>
    ''' Skipped before the form has loaded, so the initial binding of an existing certificate does
    ''' not wipe its rows. The selection is written to the object before the rebuild; clearing it
    ''' deletes both collections.
    ''' </summary>
    Private Sub BLookUpEditXnoOpakovaneSkolenie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoOpakovaneSkolenie.EditValueChanged
        If nerobRefres Then Exit Sub
        If Not Loaded Then Exit Sub

        EditObjectOsvedcenieOsoba.OpakovaneSkolenie = CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia)

        If MaHodnotu(BLookUpEditXnoOpakovaneSkolenie.EditValue) Then
            RefreshDruhSkupinaOsvedcenia(CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia))
        Else
            EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.DruhySkoleniaOsoba)
            EditUnitOfWork.Delete(EditObjectOsvedcenieOsoba.Skupiny)
            NastavGridPanely(DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        End If


    End Sub

    Private Sub NastavGridPanely(ByVal lDruhy As DevExpress.XtraLayout.Utils.LayoutVisibility, ByVal lSkupiny As DevExpress.XtraLayout.Utils.LayoutVisibility)
        LCPanelGridDruh.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LCPanelGridSkupiny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

    End Sub

#End Region

    ''' <summary>
    ''' Assigned in InitProperties; WithEvents lets the handler below subscribe to this grid view.
    ''' </summary>
    Public WithEvents lGridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Reacts to cell edits in the training-type grid using the focused row and column, so it
    ''' assumes the edited cell is the focused one.
    ''' </summary>
    Private Sub UPanelDruhSkoleniaOsoba_BindingContextChanged(sender As Object, e As EventArgs) Handles lGridView.CellValueChanged
        If nerobRefres Then Exit Sub
        If Not Loaded Then Exit Sub

        Dim curObjectOznaceny As Object
        curObjectOznaceny = UPanelDruhSkoleniaOsoba.GridView.GetRow(UPanelDruhSkoleniaOsoba.GridView.FocusedRowHandle)
        Dim currentObject As tDruhSkoleniaOsoba = CType(curObjectOznaceny, tDruhSkoleniaOsoba)

        If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "DatumPoslednehoSkolenia" Then
            ' A default, unset last-training date leaves the next date unchanged.
            If currentObject.DatumPoslednehoSkolenia <> Nothing Then

                Dim lDS As DateTime = currentObject.DatumPoslednehoSkolenia
                Dim lDruhskolenia As tDruhSkolenia = currentObject.DruhSkolenia
                Dim lMesiace As Integer
                Dim lDefSkol As tCisDefiniciaSkolenia = CType(BLookUpEditXnoOpakovaneSkolenie.EditValue, tCisDefiniciaSkolenia)

                If lDefSkol IsNot Nothing Then
                    If lDruhskolenia IsNot Nothing Then

                        ' Types whose NeuvadzatDatNaslSkol flag is set are excluded, so for them
                        ' no next date is computed.
                        Dim lDruhSkolDef As tCisDefSkoleniaDruh = EditUnitOfWork.FindObject(Of tCisDefSkoleniaDruh)(CriteriaOperator.Parse("DefiniciaSkolenia = ? And DruhSkolenia = ? And DruhSkolenia.NeuvadzatDatNaslSkol = 0", lDefSkol, lDruhskolenia))
                        If lDruhSkolDef IsNot Nothing Then
                            lMesiace = lDruhSkolDef.Interval

                            ' Interval is in months: with an Interval of 12 the next date is one
                            ' year after the last one, and AddMonths clamps the day, so the 31st
                            ' plus 1 lands on the last day of the following month.
                            lDS = lDS.AddMonths(lMesiace)
                            currentObject.DatumNasledujucehoSkolenia = lDS
                            ' A new validity date clears the sent-expiry-mail flag, and the row is
                            ' committed immediately rather than with the rest of the form.
                            currentObject.OdoslanyMailKoniecPlatnosti = False
                            currentObject.SaveAndCommit()
                            UPanelDruhSkoleniaOsoba.Refresh()
                        End If
                    End If
                End If
            End If
        ElseIf CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "DatumNasledujucehoSkolenia" Then
            ' Entering the next date by hand also clears the mail flag and commits the row at
            ' once.
            currentObject.OdoslanyMailKoniecPlatnosti = False
            currentObject.SaveAndCommit()
        End If

    End Sub

    ''' <summary>
    ''' Layout upgrades are handled by the base class reset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)

    End Sub
End Class
End Namespace
