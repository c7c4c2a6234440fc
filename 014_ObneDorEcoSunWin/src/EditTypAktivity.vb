' Edits an activity-type record and, when the edited object is a maintenance type (tTypUdrzby),
' also its equipment and equipment group. InitProperties binds the editors to the object's
' properties, picks the follow-up activity list by the CMMS flag and, for maintenance types, fills
' equipment and group from the parent maintenance plan. ParentFormObject finds that plan through
' the parent control's form and caches it. The picture editor holds a 16 x 16 icon; larger images
' are cleared on load and after a file is picked.
Option Compare Text
Imports DevExpress.XtraEditors.Controls

Public Class EditTypAktivity
    Inherits ObneDor.Fw.Win._frmEditDetail
    ''' <summary>
    ''' Designer-only constructor: it never calls InitProperties, so no editor is bound to data.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the bindings use the controls it
    ''' creates.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
    ''' <summary>
    ''' Cached only once a plan is found, so a missing parent is looked up again on each access.
    ''' </summary>
    Private _ParentFormObject As ObneDor.EcoSun.Data.tDefinicaPlanuUdrzby
    Public ReadOnly Property ParentFormObject As ObneDor.EcoSun.Data.tDefinicaPlanuUdrzby
        Get
            If _ParentFormObject Is Nothing Then
                ' The null-conditional chain gives Nothing when there is no parent control or
                ' form, and the TypeOf test then fails.
                Dim PO As Fw.Data.XPObjectObneDor = EDP.ParentControl?.findform?.editobject
                If TypeOf PO Is ObneDor.EcoSun.Data.tDefinicaPlanuUdrzby Then
                    _ParentFormObject = CType(PO, ObneDor.EcoSun.Data.tDefinicaPlanuUdrzby)
                End If
            End If
            Return _ParentFormObject
        End Get
    End Property
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditPopis, "PopisUloha")
        BindXpoTextEdit(BMemoEditRozsPopis, "RozsirenyPopis")
        ' Maintenance types offer only follow-up activities with CMMS = True; other types offer
        ' those with CMMS False or null.
        If TypeOf EditObject Is ObneDor.EcoSun.Data.tTypUdrzby Then
            BindXpoLookup(BLookUpEditNaslAkt, "Nazov",
            New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tTypAktivity),
            DevExpress.Data.Filtering.CriteriaOperator.Parse("CMMS = True")), "NasledujucaAktivita!", "Nazov")
        Else
            BindXpoLookup(BLookUpEditNaslAkt, "Nazov",
            New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tTypAktivity),
            DevExpress.Data.Filtering.CriteriaOperator.Parse("CMMS = False Or CMMS is null")), "NasledujucaAktivita!", "Nazov")
        End If

        BindXpoTextEdit(BCalcEditInterval, "IntervalAktivity")

        BindXpoCheckEdit(BCheckEditPouzitDatumZadania, "PonuknutDatumZadania")
        BindXpoColorEdit(BColorPickEditFarba, "Farba")

        BindXpoTextEdit(BTextEditFilterProtokol, "FilterProtokol")
        BindXpoCheckEdit(BCheckEditProtokol, "Protokol")


        ' Only maintenance types have equipment fields; for other types the two layout items are
        ' hidden.
        If TypeOf EditObject Is ObneDor.EcoSun.Data.tTypUdrzby Then
            BGridLookUpEditZariadenie.VypniEditTlacitka = True
            BindSearchLookUpEditLinq(BGridLookUpEditZariadenie, "Nazov", GetQuery(Of ObneDor.EcoSun.Data.tZariadenie)(), "Zariadenie!", {"EvidencneCislo", "Nazov"})
            ' A new maintenance type opened from a plan copies the plan's equipment, but only when
            ' SpolocneAppData.Tortatix is set. The equipment group below is always copied.
            If EditMod = Fw.Win.EditMod.Nový Then
                If TypeOf ParentFormObject Is ObneDor.EcoSun.Data.tDefinicaPlanuUdrzby Then
                    If AplikaciaData.SpolocneAppData.Tortatix Then
                        PriradZariadenie()
                    End If
                End If
            End If
            ' For a new record opened from a plan, the equipment group is filled from the plan's
            ' equipment whatever the Tortatix setting is.
            BindXpoLookup(BLookUpEditXpcProdukt, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tSkupinaZariadeni)), "SkupinaZariadeni!", {"Nazov"})
            If EditMod = Fw.Win.EditMod.Nový Then
                If TypeOf ParentFormObject Is ObneDor.EcoSun.Data.tDefinicaPlanuUdrzby Then
                    PriradSkupinuZariadeni()
                End If
            End If
        Else

            layZariadenie.ContentVisible = False
            layKategoriaZariadenia.ContentVisible = False
        End If
        InitPanels()
    End Sub
    ''' <summary>
    ''' Clearing first keeps a repeated call from adding a second binding to EditValue, which
    ''' WinForms rejects.
    ''' </summary>
    Public Overrides Sub InitPanels()
        PictureEdit1.DataBindings.Clear()
        PictureEdit1.DataBindings.Add(New Binding("EditValue", EditObject, "ObrazokAktivity"))
    End Sub
    ''' <summary>
    ''' Passing True clears a stored oversized image without a warning. Maintenance types hide three
    ''' more layout items here.
    ''' </summary>
    Private Sub EditHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If EditMod = Fw.Win.EditMod.Nový Then
        End If
        KotrolaImageSize(True)

        If TypeOf EditObject Is ObneDor.EcoSun.Data.tTypUdrzby Then
            LayoutControlItemIA.ContentVisible = False
            LayoutControlItem7.ContentVisible = False
            LayoutControlItem5.ContentVisible = False
        End If
    End Sub

    ''' <summary>
    ''' Also runs on a double click on the picture. The bytes are read again by file name; the
    ''' opened stream only confirms that the file could be opened.
    ''' </summary>
    Private Sub AddImage_Click(sender As Object, e As EventArgs) Handles AddImage.Click, PictureEdit1.DoubleClick
        Dim myStream As System.IO.Stream = Nothing

        Dim openFileDialog1 As New OpenFileDialog() With
                                   {
                                    .Filter = MLString.ml_string(2242, "Všetky súbory (*.*)|*.*|JPEG Files (*.jpeg)|*.jpeg|PNG Files (*.png)|*.png|JPG Files (*.jpg)|*.jpg|GIF Files (*.gif)|*.gif"),
                                    .FilterIndex = 1,
                                    .RestoreDirectory = True}

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            myStream = openFileDialog1.OpenFile()
            Dim path As String
            If myStream IsNot Nothing Then
                path = openFileDialog1.FileName

                CType(EditObject, ObneDor.EcoSun.Data.tTypAktivity).ObrazokAktivity = Fw.Base.Subory.FileToByte(path)
                ' The check reads PictureEdit1.Image, so it depends on the binding from InitPanels
                ' showing the new bytes; False shows the warning.
                KotrolaImageSize(False)
            End If
            myStream.Close()
            Dim POst As New Dictionary(Of String, Dictionary(Of String, Object))
        End If
    End Sub
    ''' <summary>
    ''' An image is rejected if either side is over 16 px. For example, 32 x 16 is cleared and
    ''' reported as "0032 x 0016", while 16 x 16 is kept.
    ''' </summary>
    Private Sub KotrolaImageSize(odkial As Boolean)
        If PictureEdit1.Image IsNot Nothing Then
            If PictureEdit1.Image.Width > 16 Or PictureEdit1.Image.Height > 16 Then
                Dim velkost As String = String.Format("{0:0000} x {1:0000}", PictureEdit1.Image.Width, PictureEdit1.Image.Height)
                PictureEdit1.Image = Nothing
                CType(EditObject, ObneDor.EcoSun.Data.tTypAktivity).ObrazokAktivity = Nothing
                If Not odkial Then
                    Fw.Win.Info.Vystraha(MLString.ml_string(2243, "Pozor, povolený rozmer obrázku je 16 x 16 px"), _
                                         MLString.ml_string(2244, "Vybraný obrázok má rozmer (Š x V): ") & velkost)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the saved layout version differs from the current one and the current one is "2", the
    ''' saved layout is dropped and the designer layout is restored.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim layoutControl As Fw.Win.bLayoutControl = sender
        Dim V4A As String = layoutControl.LayoutVersion
        If Not e.PreviousVersion = V4A Then
            Select Case V4A
                Case "2"
                    BLayoutControl1.RestoreDefaultLayout()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The button tagged 9 copies the equipment group from the parent plan again.
    ''' </summary>
    Private Sub BLookUpEditXpcProdukt_Properties_Click(sender As Object, e As ButtonPressedEventArgs) Handles BLookUpEditXpcProdukt.ButtonClick
        If e.Button.Tag = 9 Then 'free button
            PriradSkupinuZariadeni()
        End If
    End Sub
    ''' <summary>
    ''' The button tagged 9 copies the equipment from the parent plan again.
    ''' </summary>
    Private Sub BGridLookUpEditZariadenie_Properties_Click(sender As Object, e As ButtonPressedEventArgs) Handles BGridLookUpEditZariadenie.ButtonClick
        If e.Button.Tag = 9 Then 'free button
            PriradZariadenie()
        End If
    End Sub
    Private Sub PriradSkupinuZariadeni()
        ' The group is loaded by Oid into EditUnitOfWork, so the assigned object belongs to this
        ' form's unit of work. Setting EditValue then shows it in the editor.
        CType(EditObject, ObneDor.EcoSun.Data.tTypUdrzby).SkupinaZariadeni = EditUnitOfWork.GetObjectByOid(Of ObneDor.EcoSun.Data.tSkupinaZariadeni)(ParentFormObject?.Zariadenie?.SkupinaZariadeni)
        BLookUpEditXpcProdukt.EditValue = CType(EditObject, ObneDor.EcoSun.Data.tTypUdrzby).SkupinaZariadeni
    End Sub
    Private Sub PriradZariadenie()
        ' Like PriradSkupinuZariadeni, but for the plan's equipment itself; EditValueObject keeps
        ' the search lookup in step with the property.
        CType(EditObject, ObneDor.EcoSun.Data.tTypUdrzby).Zariadenie = EditUnitOfWork.GetObjectByOid(Of ObneDor.EcoSun.Data.tZariadenie)(ParentFormObject?.Zariadenie)
        BGridLookUpEditZariadenie.EditValueObject = CType(EditObject, ObneDor.EcoSun.Data.tTypUdrzby).Zariadenie
    End Sub
End Class
