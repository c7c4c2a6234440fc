' A form for editing a VI document (tDokladVI), built on EditDokladInterny. The parameterised
' constructor runs InitProperties, which passes the designer's controls into the base form's
' p…/pb… fields. It also binds document properties and shows or hides layout items according to
' the SpolocneAppData flags. InitProperties then calls InitPanels, which links the document back
' to the form. Each tab's content is built when that page raises PageInit, by attaching a panel to
' a collection or property of EditObject. On Load, a form opened for a new PDF is switched to edit
' mode, and documents generated from production trigger a warning.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVI
    Inherits EditDokladInterny

  ''' <summary>
  ''' CType throws if AplikaciaData is not an AplikaciaDataEcosun, so this accessor only works
  ''' inside the EcoSun application.
  ''' </summary>
  Private ReadOnly Property ADE() As AplikaciaDataEcosun
    Get
      Return CType(AplikaciaData, AplikaciaDataEcosun)
    End Get
  End Property

  '''<summary>Konumstruktor.</summary> 
  Public Sub New()
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

  '''<summary>Konstruktor s parametrami.</summary>
  Public Sub New(ByVal EDP As EditDetailParametre)
    ' The base form receives the edit parameters before any designer controls exist; the
    ' VI-specific setup follows only after InitializeComponent has created them.
    MyBase.New(EDP)


    ' This call is required by the Windows Form Designer.
    InitializeComponent()


    ' InitProperties must run after InitializeComponent because it reads the designer controls.
    ' InitBaseControls is called only after those controls have been passed to the base fields.
    InitProperties()
    InitBaseControls()
        Me.BarBackgroundColor = Konstanty.BackColorVI

  End Sub

  '''<summary>Property, ktorá obsahuje doklad.</summary>
  Public ReadOnly Property EditDokladVI() As tDokladVI
    Get
      ' Returns Nothing when EditObject is Nothing and throws when it holds another document type.
      Return CType(EditObject, tDokladVI)
    End Get
  End Property


  Private Sub EditVI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' Skips the runtime logic while the form is hosted in the Visual Studio designer.
    If DesignMode Then Exit Sub


    ' The PDF flag is consumed here: it is cleared and the form switches to ordinary edit mode.
    If NovaPDF Then
      NovaPDF = False
      EditMod = Fw.Win.EditMod.emEdit
    End If
    ' The label shows only a carriage return and drops its custom fore colour, so it displays no
    ' amount text.
    SimpleLabelSumaPoSplatnosti.Text = vbCr
    SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False
    ' The warning appears only for an existing record whose document is a production transfer and
    ' whose type is not a breakdown transfer. If Typ is Nothing, the null-propagated Not yields
    ' Nothing, the AndAlso result is not True, and no warning is shown.
    If Not (led.NovyZaznam OrElse Not EditDokladPIVI.JePrevodVyroba) AndAlso Not (EditDokladPIVI?.Typ?.JePrevodRozpad()) Then
      Info.Vystraha("Generovaný doklad z výroby by sa nemal meniť!")
    End If

  End Sub
  Private Sub InitProperties()
    If DesignMode Then Exit Sub

    If EditMod = Fw.Win.EditMod.emNew Then
    End If


    ' These assignments give the shared base-form logic access to this form's concrete controls;
    ' the names on the left are base-class fields.
    pbLayoutZakazka = layoutZakazka
    pBSearchLookUpEditZakazka = BSearchLookUpEditZakazka1
    pbLookUpEditZodpovedny = BLookUpEditZodpovedny

    pBLayoutControlItemZapozicky = BLayoutControlItemZapozicky
    pBSimpleButtonZapozicky = BSimpleButtonZapozicky
    pSplitterItemPolozky = SplitterItemPolozky

    pbLookUpEditSklad = BLookUpEditSklad
    pbLookUpEditProtiSklad = BLookUpEditProtiSklad
    ' The percentage editor is passed to the base form in every configuration, even though its
    ' layout items are shown only for Bratetra further down.
    pbCalcEditPercentoZapozicky = BCalcEditPercentoZapozicky
    pbLookUpTypDokladu = BLookUpTypDokladu
    pbTextEditPopis = BTextEditPopis

    pbLayCtrlSklad = LayCtrlSklad
    pbLayCtrlProtiSklad = LayCtrlProtisklad
    pbTextEditCisloDL = BTextEditCisloDL
    pBLookUpEditXpcHS = BLookUpEditXpcHS

    pbtnObjednavky = BSimpleButtonObjednavky

    ' Binds the date editor to the document's Datum property.
    BindXpoTextEdit(BDateEditDatUctPln, "Datum")

    pXtraTabControl = XtraTabControl1
    pTabPagePolozky = TabPagePolozky

    pSearchLookUpEditLinqZariadenie = BSearchLookUpEditLinqZariadenie
    pBSearchLookUpEditOrganizacia = BSearchLookUpEditLinqOrganizacia
    pBLookUpEditFaktAdresa = BLookUpEditXnoFaktAdresa
    pBLookUpEditAdresaDorucenia = BLookUpEditXnoPrijemca
    pBSearchLookUpEditPracovnik = BSearchLookUpEditLinqPrac
    pCheckNezobrazitSkener = BCheckEditNezobrazitSkener

    ' The person lookup is handed to the base form only for ElneNex. Otherwise it stays unassigned
    ' and its layout item is hidden.
    If AplikaciaData.SpolocneAppData.ElneNex Then
      pBSearchLookUpEditOsoba = Me.BSearchLookUpEditLinqOsoba2
    Else
      layOsoba2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End If

    If AplikaciaData.SpolocneAppData.Bratetra Then
      lciPercentoZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      lciPercentoZapozicky2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    Else
      lciPercentoZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      lciPercentoZapozicky2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End If

    pLayoutZariadenie = LayoutZariadenie
    pLayoutzamestnanec = LayoutControlItemPrac
    pLayoutOrganizacia = LayoutOrganizacia
    pLayoutFaktAdresa = LayoutFaktAdresa
    pLayoutPrijemca = LayoutPrijemca

    pbLayVyrobnyPrikaz = layVP
    pBSearchLookUpEditVyrobnyPrikaz = BLookUpEditVP

    pBCalcEditKoeficient1 = BCalcEditKoeficient1
    pBCalcEditKoeficient2 = BCalcEditKoeficient2

    ' For Welbenex the driver name uses the Welbenex text box, and the second box is bound
    ' straight to Prevzal with formatting enabled. Every other setup uses the ordinary driver box
    ' and leaves that binding out.
    If AplikaciaData.SpolocneAppData.Welbenex Then
      BLayoutControlItemDopravcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      BLayoutControlItemNajomcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      BTextEditNajomcaWELBENEX.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", EditDokladVI, "Prevzal", True))
      pbTextEditDopravcaMeno = BTextEditDopravcaWELBENEX

    Else
      BLayoutControlItemDopravcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      BLayoutControlItemNajomcaWELBENEX.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      pbTextEditDopravcaMeno = BTextEditDopravcaMeno

    End If

    pbTextEditDopravcaMobil = BTextEditDopravcaMobil
    pbTextEditSPZ = BTextEditSPZ

    pBImageComboxKontrola = BImageComboBoxEditKontrola

    BindXpoCheckEdit(BCheckEditDL, "DL")

    BindXpoCheckEdit(BCheckEditNeevidovatDSN, "NeevidovatDSN")

    ' The department lookup is bound and shown only for VeldeTro. Elsewhere it is hidden and never
    ' bound.
    If AplikaciaData.SpolocneAppData.VeldeTro Then
      ' The lookup list is loaded through EditUnitOfWork, so the chosen tStupenPravo comes from
      ' the same unit of work as the edited document. The formatted column list evaluates to the
      ' single column "Nazov".
      Dim zoznamBjOddelenie1 As New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo))
      BindXpoGridLookup(Me.BGridLookUpEditXnoOddelenie, "Nazov", zoznamBjOddelenie1, "BjOddelenie!", New String() {String.Format("{0}", "Nazov")}, 0)
      BLayoutControlItemOddelenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

    Else
      BLayoutControlItemOddelenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End If

    ' The transport lookup is bound in every configuration, again through the document's own unit
    ' of work.
    BindXpoLookup(BLookUpEditDoprava, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDoprava)), "Doprava!", New String() {"Nazov"})

    ' Text1–Text3 are bound only for Welsalio. Their layout visibility is not changed here.
    If AplikaciaData.SpolocneAppData.Welsalio Then
      BindXpoTextEdit(BTextEdit1, "Text1")
      BindXpoTextEdit(BTextEdit2, "Text2")
      BindXpoTextEdit(BTextEdit3, "Text3")

    End If
    ' Runs last, once all base fields and bindings above are in place.
    InitPanels()

  End Sub

  ''' <summary>
  ''' After the base panels are set up, the document receives a delegate to this form's
  ''' VypisInfoKreditu, so the document can invoke it.
  ''' </summary>
  Public Overrides Sub InitPanels()
    MyBase.InitPanels()
    EditDokladVI.VypisInfoKreditu = AddressOf VypisInfoKreditu
  End Sub

  ''' <summary>
  ''' Chooses what to build by page identity; a page that matches none of these branches gets no
  ''' content. Each grid receives EditObject and the name of the member it lists.
  ''' </summary>
  Private Sub XtraTabControl1_PageInit(ByVal page As Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
    If page Is TabPagePolozky Then
      ' The items and orders panels are kept in fields so other form code can reach them. The
      ' other panels exist only as locals.
      puPanelGridPol = New uPanelGridPol
      ' DC_Postfix is set before InitpuPanelGridPol and InitAsChildEdit so that both see it. Item
      ' rows open in an EditPolVI editor.
      puPanelGridPol.DC_Postfix = "VI"
      InitpuPanelGridPol()

      page.AddPanel(puPanelGridPol, LayNew)
      puPanelGridPol.InitAsChildEdit(EditObject, "Polozky", GetType(EditPolVI), AplikaciaWin, True, Nothing, True)

    ElseIf page Is TabPagePrilohy Then
      Dim grid As New uPanelGridFileEcoSun
      page.AddPanel(grid, LayNew)
      grid.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

    ElseIf page Is TabPagePoznamka Then
      ' Note and text panels use RTF editors bound to document properties, with the "Hlavicka"
      ' template key.
      Dim rtf As New RTFpanel
      page.AddUserControl(rtf, Nothing)
      BindXpoRtfPanel(rtf, "Poznamka")
      rtf.SablonaKluc = "Hlavicka"
    ElseIf page Is TabPageTexty Then
      Dim rtf As New uPanelDvaTexty
      page.AddUserControl(rtf, Nothing)
      BindXpoRtfPanel(rtf.RtFpanelVrchny, "TextVrchny")
      BindXpoRtfPanel(rtf.RtFpanelSpodny, "TextSpodny")
      rtf.RtFpanelVrchny.SablonaKluc = "Hlavicka"
      rtf.RtFpanelSpodny.SablonaKluc = "Hlavicka"


    ElseIf page Is TabPageObjednavky Then
      puPanelGridObjednavky = New uPanelGridObjednavkyFS
      puPanelGridObjednavky.DC_Postfix = "VI"
      page.AddPanel(puPanelGridObjednavky, LayNew)
      puPanelGridObjednavky.InitAsChildEdit(EditObject, "Objednavky", Nothing, AplikaciaWin, True, Nothing, True)

    ElseIf page Is TabPageKontacia Then
      Dim grid As New uPanelGridKontacie
      page.AddPanel(grid, LayNew)
      ' This grid uses the "SKL" postfix and lists the GetKontacieSkl member rather than a plain
      ' collection.
      grid.DC_Postfix = "SKL"
      grid.InitAsChildEdit(EditObject, "GetKontacieSkl", Nothing, AplikaciaWin, True, Nothing, True)

    ElseIf page Is TabPageSarze Then
      Dim grid As New uPanelGridSarza
      grid.DC_Postfix = "VI"
      page.AddPanel(grid, LayNew)
      grid.InitAsChildEdit(EditObject, "Sarze", Nothing, AplikaciaWin, True, Nothing, True)
      ' Batches and storage positions are set to browse mode with editing blocked. These flags are
      ' applied after InitAsChildEdit.
      grid.jePrezeraciMod = True
      grid.ZakazEdit = True
    ElseIf page Is TabPagePozicie Then
      Dim grid As New uPanelGridSkladovePozicie
      grid.DC_Postfix = "VI"
      page.AddPanel(grid, LayNew)
      grid.InitAsChildEdit(EditObject, "SkladovePozicie", Nothing, AplikaciaWin, True, Nothing, True)
      grid.jePrezeraciMod = True
      grid.ZakazEdit = True
    End If
  End Sub
End Class
End Namespace
