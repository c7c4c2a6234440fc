' Shows tKategoriaPripadu records as a tree in BTreeList1, with its columns built in code.
' InitAsParent must run first: it stores the application objects and points HlavnyTreeList at
' BTreeList1. InitData then binds a collection from a new unit of work, and InitTree adds the
' columns and the key and parent links. On Load the tree is cleared of columns, initialized,
' expanded and fitted.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList.Columns
Imports ObneDor.Fw.Win

Public Class uPanelTreeKategoriePripadu

    Private uow As Data.UnitOfWorkEcoSun
    Private MainCollection As Fw.Data.XPCollectionSun


    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        '   Add any initialization after the InitializeComponent() call.
    End Sub

    Public Overloads Sub InitAsParent(ByVal ServerCollection As Fw.Data.XPCollectionSun, ByVal editForm As Type, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        Me.oAplikaciaWin = lAplikaciaWin
        Me.oAplikaciaData = oAplikaciaWin.AplikaciaData
        Me.HlavnyTreeList = Me.BTreeList1
        MainCollection = ServerCollection

        InitData()
        InitTree()
    End Sub

    Private Sub InitData()
        ' A new unit of work is created on each call, and the collection bound to the tree reads
        ' through it.
        uow = New Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        MainCollection = New Fw.Data.XPCollectionSun(uow, GetType(Data.tKategoriaPripadu))
        If (MainCollection Is Nothing) Then
            Exit Sub
        End If

        Me.BTreeList1.DataSource = MainCollection

    End Sub

    Private Sub InitTree()

        ' nastavit fieldnames --> stlpce su nasledovne
        Dim ColThis1 As New TreeListColumn
        ColThis1.FieldName = "This"
        Me.BTreeList1.Columns.Add(ColThis1)

        Dim colChildKat As New TreeListColumn
        colChildKat.FieldName = $"PodKategoria!"
        Me.BTreeList1.Columns.Add(colChildKat)

        Dim colCisloChildKat As New TreeListColumn
        colCisloChildKat.FieldName = $"PodKategoria!Cislo"
        Me.BTreeList1.Columns.Add(colCisloChildKat)

        Dim colNazovChildKat As New TreeListColumn
        colNazovChildKat.FieldName = $"PodKategoria!Nazov"
        Me.BTreeList1.Columns.Add(colNazovChildKat)

        Dim colParentKat As New TreeListColumn
        colParentKat.FieldName = "Cislo"
        colParentKat.AppearanceCell.Options.UseFont = True
        colParentKat.AppearanceCell.Options.UseForeColor = True
        colParentKat.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.BTreeList1.Columns.Add(colParentKat)


        Dim ColNazov As New TreeListColumn
        ColNazov.FieldName = "Nazov"
        Me.BTreeList1.Columns.Add(ColNazov)

        ' Nodes are linked through the key, read via the PodKategoria path, and the parent, read
        ' from the row's own This value.
        Me.HlavnyTreeList.KeyFieldName = $"PodKategoria!This"
        Me.HlavnyTreeList.ParentFieldName = "This"
    End Sub

    Private Sub uPanelTreePripad_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Every column present at this moment is removed, including any InitTree added.
        BTreeList1.Columns.Clear()
        BTreeList1.ForceInitialize()
        BTreeList1.ExpandAll()
        BTreeList1.BestFitColumns()
    End Sub

    Public Overloads Sub NacitajStlpce()
        ' Before InitAsParent has run, oAplikaciaData is unset, so stored column settings are not
        ' applied.
        If oAplikaciaData Is Nothing Then Exit Sub
        ObneDor.Fw.Win.NacitanieStlpcov.SetTreeColumns(Me.BTreeList1, Me.BTreeList1.DataSource, oAplikaciaData)
    End Sub

End Class
