' Edit form for a tTextReviznejSpravy record that binds its enum pickers, keyword box and
' rich-text editor to the edited object, and keeps two lookup lists in step with the chosen
' DruhVtz. InitProperties does the first binding from the stored record. After that, changing
' DruhVtz or the electrical equipment type rebuilds the category and inspection-type lookups
' through SetKategoriaDruhPrehliadky and SetTEZ. On load, a new record gets a sample multilevel
' heading document. The style combo applies numbered heading levels to the selected paragraphs.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
Public Class EditVzorovyText
    Inherits _frmEditDetail
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only this constructor passes the edit parameters to the base form. Binding is skipped in
    ''' design mode, so the designer can open the form without an edit object.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' Performs the initial binding from the record as stored. Both lookups are cleared of bindings
    ''' and columns before each BindXpoLookup, so a rebind does not stack a second binding on the
    ''' control.
    ''' </summary>
    Private Sub InitProperties()
        Me.BEnumGridLookUpEditDruhVTZ.SetParams(Me, tTextReviznejSpravy.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ), False)

        ' With DruhVtz 0, both lookups list every category and every inspection type. Otherwise
        ' they list only rows whose DruhVtz equals the record's value, passed as the raw enum
        ' value.
        If CType(EditObject, tTextReviznejSpravy).DruhVtz = 0 Then
            Me.BLookUpEditXnoKategReviznejSpravy.DataBindings.Clear()
            Me.BLookUpEditXnoKategReviznejSpravy.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoKategReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy)),
                  "KategReviznejSpravy!", tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)

            Me.BLookUpEditXnoDruhPrehliadky.DataBindings.Clear()
            Me.BLookUpEditXnoDruhPrehliadky.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoDruhPrehliadky, tDruhPrehliadky.Fields.Nazov.PropertyName, New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDruhPrehliadky)),
                 "DruhPrehliadky!", tDruhPrehliadky.Fields.Nazov.PropertyName)
        Else
            Me.BLookUpEditXnoKategReviznejSpravy.DataBindings.Clear()
            Me.BLookUpEditXnoKategReviznejSpravy.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoKategReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                          New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ? ", CType(EditObject, tTextReviznejSpravy).DruhVtz)),
                  "KategReviznejSpravy!", tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)

            Me.BLookUpEditXnoDruhPrehliadky.DataBindings.Clear()
            Me.BLookUpEditXnoDruhPrehliadky.Properties.Columns.Clear()
            BindXpoLookup(BLookUpEditXnoDruhPrehliadky, tDruhPrehliadky.Fields.Nazov.PropertyName,
                          New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDruhPrehliadky), CriteriaOperator.Parse("DruhVtz = ? ", CType(EditObject, tTextReviznejSpravy).DruhVtz)),
                 "DruhPrehliadky!", tDruhPrehliadky.Fields.Nazov.PropertyName)
        End If


        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.SetParams(Me, tTextReviznejSpravy.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika), False)
        Me.BEnumGridLookUpEditDruhTextu.SetParams(Me, tTextReviznejSpravy.Fields.DruhTextu.PropertyName, GetType(EnumDruhTextu), False)
        BindXpoTextEdit(BTextEditKlucoveSlovo, NameOf(tTextReviznejSpravy.KlucoveSlovo))
        ' Tato cast nastavuje or. text
        Me.UPanelRichEdit1.RichEditControl.DataBindings.Add(New System.Windows.Forms.Binding("Text", EditCollection, tTextReviznejSpravy.Fields.Text.PropertyName, True))
        ' The editor is bound twice to the same EditCollection: plain Text goes to the Text field
        ' and formatted RtfText goes to the Rtf field. Editing therefore updates both stored
        ' forms.
        Me.UPanelRichEdit1.RichEditControl.DataBindings.Add(New System.Windows.Forms.Binding("RtfText", EditCollection, tTextReviznejSpravy.Fields.Rtf.PropertyName, True))

    End Sub

    ''' <summary>
    ''' Rebuilds the category lookup for electrical records, filtered on both DruhVtz = Elektrické
    ''' and the chosen equipment type, passed as its enum name. It is only called once DruhVtz is
    ''' known to be Elektrické.
    ''' </summary>
    Private Sub SetTEZ()

        ' Returns early when the picker has no value or holds an empty string, before the cast to
        ' EnumTypCiselnika. The lookup then keeps its previous list.
        If DataSpolFun.MaHodnotu(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) Then
            If TypeOf Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue Is String Then
                If Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue = String.Empty Then Exit Sub
            End If
            Dim tez As EnumTypCiselnika = CType(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue, EnumTypCiselnika)
            If DataSpolFun.MaHodnotu(tez) Then
                Me.BLookUpEditXnoKategReviznejSpravy.DataBindings.Clear()
                Me.BLookUpEditXnoKategReviznejSpravy.Properties.Columns.Clear()
                Dim cxp As New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy),
                                                       CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ?", EnumDruhVTZ.Elektrické, tez.ToString))
                BindXpoLookup(BLookUpEditXnoKategReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName, cxp, "KategReviznejSpravy!", tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
                Dim tez_k As EnumTypCiselnika = CType(tez, EnumTypCiselnika)
                ' For Kvalifikacia, the first matching category is preselected when there is one,
                ' and the lookup is locked. Any other type unlocks it so the user chooses. Even
                ' with no matching rows the lookup stays disabled.
                If tez_k = EnumTypCiselnika.Kvalifikacia Then
                    If cxp.Count <> 0 Then
                        Me.BLookUpEditXnoKategReviznejSpravy.EditValue = cxp.BaseIndexer(0)
                    End If
                    Me.BLookUpEditXnoKategReviznejSpravy.Enabled = False
                Else
                    Me.BLookUpEditXnoKategReviznejSpravy.Enabled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when DruhVtz changes. For Elektrické, category filtering is delegated to SetTEZ, so it
    ''' also depends on the equipment type. For other kinds, categories are filtered by DruhVtz
    ''' alone. In both branches the inspection-type lookup is rebound afterwards with a DruhVtz
    ''' filter.
    ''' </summary>
    Private Sub SetKategoriaDruhPrehliadky()

        If DataSpolFun.MaHodnotu(Me.BEnumGridLookUpEditDruhVTZ.EditValue) Then
            If TypeOf Me.BEnumGridLookUpEditDruhVTZ.EditValue Is String Then
                If Me.BEnumGridLookUpEditDruhVTZ.EditValue = 0 Then Exit Sub
            End If
            Dim druhvtz As EnumDruhVTZ = CType(Me.BEnumGridLookUpEditDruhVTZ.EditValue, EnumDruhVTZ)
            If DataSpolFun.MaHodnotu(druhvtz) Then

                If druhvtz = EnumDruhVTZ.Elektrické Then
                    ' LayoutControlItem2 is shown only for Elektrické and hidden for every other
                    ' kind.
                    Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    SetTEZ()
                Else
                    Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Me.BLookUpEditXnoKategReviznejSpravy.DataBindings.Clear()
                    Me.BLookUpEditXnoKategReviznejSpravy.Properties.Columns.Clear()
                    ' Unlike InitProperties, this filter passes DruhVtz as its enum name string
                    ' rather than the numeric value.
                    BindXpoLookup(BLookUpEditXnoKategReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                                  New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy),
                                  CriteriaOperator.Parse("DruhVtz = ?", druhvtz.ToString)),
                    "KategReviznejSpravy!", tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
                End If
                Me.BLookUpEditXnoDruhPrehliadky.DataBindings.Clear()
                Me.BLookUpEditXnoDruhPrehliadky.Properties.Columns.Clear()
                BindXpoLookup(BLookUpEditXnoDruhPrehliadky, tDruhPrehliadky.Fields.Nazov.PropertyName,
                              New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDruhPrehliadky),
                              CriteriaOperator.Parse("DruhVtz = ? ", druhvtz.ToString)),
                "DruhPrehliadky!", tDruhPrehliadky.Fields.Nazov.PropertyName)
            End If
        End If

    End Sub

    Private Sub DruhVtz_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhVTZ.EditValueChanged
        SetKategoriaDruhPrehliadky()
    End Sub

    ''' <summary>
    ''' An equipment type change only matters for electrical records. For any other DruhVtz the
    ''' category list is left as it is.
    ''' </summary>
    Private Sub TypElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTypElektrickehoZariadenia.EditValueChanged
        If DataSpolFun.MaHodnotu(Me.BEnumGridLookUpEditDruhVTZ.EditValue) Then
            Dim z1 As EnumDruhVTZ = CType(Me.BEnumGridLookUpEditDruhVTZ.EditValue, EnumDruhVTZ)
            If DataSpolFun.MaHodnotu(z1) Then
                If z1 = EnumDruhVTZ.Elektrické Then
                    SetTEZ()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Resetting the style combo to index 0 runs the style handler below whenever the index
    ''' actually changes; index 0 means no numbering. Only new records receive the sample text.
    ''' </summary>
    Private Sub EditVzorovyText_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.BComboBoxEditNastavenieStylu.SelectedIndex = 0
        If EditMod = Fw.Win.EditMod.Nový Then


            Dim docs As New Fw.Win.RichEditDocHelper
            Dim doc As DevExpress.XtraRichEdit.API.Native.Document = docs.CreateDocument

            ' Each entry pairs a paragraph text with a list level. Level 0, 1 and 2 correspond to
            ' the three heading depths, and -1 marks unnumbered body text.
            Dim binmemtxtdata As New List(Of Fw.Win.RichEditDocHelper.ListOfParagraphs)()
            Dim binmemtxtdatarow As New Fw.Win.RichEditDocHelper.ListOfParagraphs()
            binmemtxtdatarow.paragraphtext = "Nadpis 1"
            binmemtxtdatarow.paragraphlevel = 0
            binmemtxtdata.Add(binmemtxtdatarow)
            binmemtxtdatarow.paragraphtext = "Nečíslovaný text patriaci pod Nadpis 1"
            binmemtxtdatarow.paragraphlevel = -1
            binmemtxtdata.Add(binmemtxtdatarow)

            binmemtxtdatarow.paragraphtext = "Nadpis 1"
            binmemtxtdatarow.paragraphlevel = 0
            binmemtxtdata.Add(binmemtxtdatarow)
            binmemtxtdatarow.paragraphtext = "Nadpis 1.1"
            binmemtxtdatarow.paragraphlevel = 1
            binmemtxtdata.Add(binmemtxtdatarow)


            binmemtxtdatarow.paragraphtext = "Nadpis 1.1"
            binmemtxtdatarow.paragraphlevel = 1
            binmemtxtdata.Add(binmemtxtdatarow)
            binmemtxtdatarow.paragraphtext = "Nadpis 1.1.1"
            binmemtxtdatarow.paragraphlevel = 2
            binmemtxtdata.Add(binmemtxtdatarow)

            binmemtxtdatarow.paragraphtext = "Nečíslovaný text patriaci pod nadpis 2.2.1"
            binmemtxtdatarow.paragraphlevel = -1
            binmemtxtdata.Add(binmemtxtdatarow)

            ' The sample is built in a separate document from RichEditDocHelper and then copied
            ' into the editor as RTF. Through the Rtf binding, the new record's Rtf field starts
            ' with this sample.
            docs.InsertMultilevelText(doc, binmemtxtdata)
            Me.UPanelRichEdit1.RichEditControl.Document.RtfText = doc.RtfText

        End If
    End Sub

    ''' <summary>
    ''' Delegates layout upgrades to the base form's LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    ''' <summary>
    ''' Nastavuje štruktúrovanie textu
    ''' </summary>
    Private Sub BComboBoxEditNastavenieStylu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BComboBoxEditNastavenieStylu.SelectedIndexChanged
        ' The selected paragraphs are restyled according to the combo index minus one.
        Dim doc As DevExpress.XtraRichEdit.API.Native.Document = UPanelRichEdit1.RichEditControl.Document
        Dim gds As DevExpress.XtraRichEdit.API.Native.ParagraphStyle = Nothing

        If Not doc.Selection Is Nothing Then
            ' Index 0 gives -1 and removes numbering. Index 2 gives 1, which applies style "Nadpis
            ' 1.1" with ListIndex 0 and ListLevel 1. An index above 3 still numbers the paragraphs
            ' at that level but applies no style (gds is Nothing).
            Dim defaulttyp As Integer = Me.BComboBoxEditNastavenieStylu.SelectedIndex - 1
            Select Case defaulttyp
                Case -1
                    gds = Nothing
                Case 0
                    ' Looks up the paragraph style by name. The heading styles must already exist
                    ' in the document under these exact names.
                    gds = doc.ParagraphStyles.Item("Nadpis 1")
                Case 1
                    gds = doc.ParagraphStyles.Item("Nadpis 1.1")
                Case 2
                    gds = doc.ParagraphStyles.Item("Nadpis 1.1.1")
                Case Else
                    gds = Nothing
            End Select

            ' BeginUpdate and EndUpdate wrap the loop, so all paragraph changes are applied as one
            ' batch instead of redrawing after each one.
            doc.BeginUpdate()
            ' Gets every paragraph touched by the current selection, so a selection that spans
            ' several paragraphs restyles all of them.
            Dim p1 As DevExpress.XtraRichEdit.API.Native.ReadOnlyParagraphCollection = doc.Paragraphs.Get(doc.Selection)
            For Each p As DevExpress.XtraRichEdit.API.Native.Paragraph In p1
                If defaulttyp = -1 Then
                    ' ListIndex -1 takes the paragraph out of any list. Its existing style is left
                    ' unchanged.
                    p.ListIndex = -1
                Else
                    ' Every heading level shares list 0, which lets levels 0 to 2 number as one
                    ' outline, for example 1, 1.1 and 1.1.1.
                    p.ListIndex = 0
                    p.ListLevel = defaulttyp
                    p.Style = gds
                End If

            Next
            doc.EndUpdate()
        End If
    End Sub

End Class
End Namespace
