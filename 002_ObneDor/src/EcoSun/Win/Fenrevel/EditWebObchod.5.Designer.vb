Namespace EcoSun.Win.Fenrevel
Partial Class EditWebObchod
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        CType(Me.BLayoutControlItemDalsieSklady, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Zoznam"
        CType(Me.BLayoutControlItemDalsieSklady, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 65)
        CType(Me.BLayoutControlItemDalsieSklady, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemDalsieSklady"
        CType(Me.BLayoutControlItemDalsieSklady, DevExpress.XtraLayout.BaseLayoutItem).OptionsToolTip.ToolTip = "Zadajte čísla skladov oddelené bodkočiarkou"
        CType(Me.BLayoutControlItemDalsieSklady, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 24)
        CType(Me.BLayoutControlItemDalsieSklady, DevExpress.XtraLayout.BaseLayoutItem).Text = "Ďalšie sklady"
        CType(Me.BLayoutControlItemDalsieSklady, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditObjednavkyLinkNaStiahnutieXML
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 185)
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjednavkyLinkNaStiahnutieXML"
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 24)
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.BaseLayoutItem).Text = "Link na stiahnutie XML"
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(105, 13)
        CType(Me.layObjednavkyLinkNaStiahnutieXML, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjTypDoklSkParagon
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ dokl. SK Paragón"
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 243)
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjTypDoklSkParagon"
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 24)
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokl. SK Paragón"
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(132, 13)
        CType(Me.layObjTypDoklSkParagon, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjTypDoklSkPrevod
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ dokl. SK Prevod"
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 267)
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjTypDoklSkPrevod"
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 24)
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokl. SK Prevod"
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(132, 13)
        CType(Me.layObjTypDoklSkPrevod, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjTypDoklSkDobierka
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ dokl. SK Dobierka"
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 291)
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjTypDoklSkDobierka"
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 24)
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokl. SK Dobierka"
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(132, 13)
        CType(Me.layObjTypDoklSkDobierka, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjTypDoklEuOssCod
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ dokl. EU OSS COD"
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(323, 219)
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjTypDoklEuOssCod"
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 24)
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokl. EU OSS COD"
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(132, 13)
        CType(Me.layObjTypDoklEuOssCod, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjTypDoklEuOssPrevod
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ dokl. EU OSS Prevod"
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(323, 243)
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjTypDoklEuOssPrevod"
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 24)
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokl. EU OSS Prevod"
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(132, 13)
        CType(Me.layObjTypDoklEuOssPrevod, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjTypDoklEuNoVatCod
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ dokl. EU NoVAT COD"
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(323, 267)
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjTypDoklEuNoVatCod"
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 24)
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokl. EU NoVAT COD"
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(132, 13)
        CType(Me.layObjTypDoklEuNoVatCod, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjTypDoklEuNoVatPrevod
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ dokl. EU NoVAT Prevod"
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(323, 291)
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjTypDoklEuNoVatPrevod"
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 24)
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokl. EU NoVAT Prevod"
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(132, 13)
        CType(Me.layObjTypDoklEuNoVatPrevod, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(312, 209)
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem6"
        CType(Me.BEmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(11, 106)
        CType(Me.BEmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(229, 209)
        CType(Me.BEmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem10"
        CType(Me.BEmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(83, 34)
        CType(Me.layObjKrajina, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BRadioGroupObjKrajina
        CType(Me.layObjKrajina, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 209)
        CType(Me.layObjKrajina, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(0, 34)
        CType(Me.layObjKrajina, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(54, 34)
        CType(Me.layObjKrajina, DevExpress.XtraLayout.BaseLayoutItem).Name = "layObjKrajina"
        CType(Me.layObjKrajina, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(229, 34)
        CType(Me.layObjKrajina, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.layObjKrajina, DevExpress.XtraLayout.BaseLayoutItem).Text = "Krajina"
        CType(Me.layObjKrajina, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.layObjKrajina, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 0
        CType(Me.layObjKrajina, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 373)
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem8"
        CType(Me.BEmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 10)
        CType(Me.BEmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(323, 209)
        CType(Me.BEmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem7"
        CType(Me.BEmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 10)
        CType(Me.layTestovaciMod, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditObjTestovaciMod
        CType(Me.layTestovaciMod, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 315)
        CType(Me.layTestovaciMod, DevExpress.XtraLayout.BaseLayoutItem).Name = "layTestovaciMod"
        CType(Me.layTestovaciMod, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(246, 24)
        CType(Me.layTestovaciMod, DevExpress.XtraLayout.BaseLayoutItem).Text = "Testovací mód"
        CType(Me.layTestovaciMod, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BEmptySpaceItem11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(312, 315)
        CType(Me.BEmptySpaceItem11, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem11"
        CType(Me.BEmptySpaceItem11, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(11, 48)
        CType(Me.BEmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(323, 339)
        CType(Me.BEmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem12"
        CType(Me.BEmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 24)
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditPocetObjednavokNaJedenRequest
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 339)
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.BaseLayoutItem).Name = "layPocetObjednavokNaJedenRequest"
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(246, 24)
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.BaseLayoutItem).Text = "Počet objednávok na jeden request"
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(171, 13)
        CType(Me.layPocetObjednavokNaJedenRequest, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BEmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(246, 315)
        CType(Me.BEmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem13"
        CType(Me.BEmptySpaceItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(66, 48)
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditObjNenajdenaPolBodkova
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 137)
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemObjNenajdenaPolBodkova"
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 24)
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BButtonEditParametreClickEshop
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(323, 315)
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem2"
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(301, 24)
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Text = "Parametre ClickEshop"
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(103, 13)
        CType(Me.BLayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.BLayoutControlGroupOrganizacie, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem6, Me.layGenerovatPrevadzky})
        CType(Me.BLayoutControlGroupOrganizacie, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.BLayoutControlGroupOrganizacie, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlGroupOrganizacie"
        CType(Me.BLayoutControlGroupOrganizacie, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(624, 383)
        CType(Me.BLayoutControlGroupOrganizacie, DevExpress.XtraLayout.BaseLayoutItem).Text = "Organizácie"
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(312, 0)
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem6"
        CType(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 383)
        Me.layGenerovatPrevadzky.Control = Me.BCheckEditGenerovatPrevadzky
        CType(Me.layGenerovatPrevadzky, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "layGenerovatPrevadzky"
        CType(Me.layGenerovatPrevadzky, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.layGenerovatPrevadzky, DevExpress.XtraLayout.BaseLayoutItem).Name = "layGenerovatPrevadzky"
        CType(Me.layGenerovatPrevadzky, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 383)
        CType(Me.layGenerovatPrevadzky, DevExpress.XtraLayout.BaseLayoutItem).Text = "layGenerovatPrazdneTagy"
        CType(Me.layGenerovatPrevadzky, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlGroupCenovePonuky, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem10, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        CType(Me.BLayoutControlGroupCenovePonuky, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.BLayoutControlGroupCenovePonuky, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlGroupCenovePonuky"
        CType(Me.BLayoutControlGroupCenovePonuky, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(624, 383)
        CType(Me.BLayoutControlGroupCenovePonuky, DevExpress.XtraLayout.BaseLayoutItem).Text = "Cenové ponuky"
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 105)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem10"
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 278)
        CType(Me.BLayoutControlItem3, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel1
        CType(Me.BLayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.BLayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem3"
        CType(Me.BLayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 33)
        CType(Me.BLayoutControlItem3, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem5, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditCpImpTypDokladu
        CType(Me.BLayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 33)
        CType(Me.BLayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem5"
        CType(Me.BLayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 24)
        CType(Me.BLayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokladu"
        CType(Me.BLayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.BLayoutControlItem6, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditCpImpSklad
        CType(Me.BLayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(312, 33)
        CType(Me.BLayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem6"
        CType(Me.BLayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 24)
        CType(Me.BLayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Text = "Sklad"
        CType(Me.BLayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.BLayoutControlItem7, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditDalsieSkladyCp
        CType(Me.BLayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 57)
        CType(Me.BLayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem7"
        CType(Me.BLayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 24)
        CType(Me.BLayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Text = "Ďalšie sklady"
        CType(Me.BLayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.BLayoutControlItem8, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditRozdelitPodlaStavovCp
        CType(Me.BLayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 81)
        CType(Me.BLayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem8"
        CType(Me.BLayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 24)
        CType(Me.BLayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlGroupStavyObj, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Stavy objednávok"
        CType(Me.BLayoutControlGroupStavyObj, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem5, Me.layExportStavovObjExportovatPoZmeneStavu})
        CType(Me.BLayoutControlGroupStavyObj, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.BLayoutControlGroupStavyObj, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlGroupStavyObj"
        CType(Me.BLayoutControlGroupStavyObj, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(624, 383)
        CType(Me.BLayoutControlGroupStavyObj, DevExpress.XtraLayout.BaseLayoutItem).Text = "Stavy objednávok"
        CType(Me.BEmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.BEmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem5"
        CType(Me.BEmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 359)
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditExportStavovObjExportovatPoZmeneStavu
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, DevExpress.XtraLayout.BaseLayoutItem).Name = "layExportStavovObjExportovatPoZmeneStavu"
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(624, 24)
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, DevExpress.XtraLayout.BaseLayoutItem).Text = "Exportovať automaticky po zmene stavu na objednávke"
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItemTyp, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditTyp
        CType(Me.BLayoutControlItemTyp, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.BLayoutControlItemTyp, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemTyp"
        CType(Me.BLayoutControlItemTyp, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(196, 24)
        CType(Me.BLayoutControlItemTyp, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ"
        CType(Me.BLayoutControlItemTyp, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.BLayoutControlItemKod, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditKod
        CType(Me.BLayoutControlItemKod, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.BLayoutControlItemKod, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKod"
        CType(Me.BLayoutControlItemKod, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(196, 24)
        CType(Me.BLayoutControlItemKod, DevExpress.XtraLayout.BaseLayoutItem).Text = "Kód"
        CType(Me.BLayoutControlItemKod, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(196, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem4"
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 48)
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.BLayoutControlItemKartyExpAdresar, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BButtonEditKartyExpAdresar
        CType(Me.BLayoutControlItemKartyExpAdresar, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 65)
        CType(Me.BLayoutControlItemKartyExpAdresar, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKartyExpAdresar"
        CType(Me.BLayoutControlItemKartyExpAdresar, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(297, 24)
        CType(Me.BLayoutControlItemKartyExpAdresar, DevExpress.XtraLayout.BaseLayoutItem).Text = "Adresár"
        CType(Me.BLayoutControlItemKartyExpAdresar, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseFont = True
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 48)
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "SimpleLabelItem1"
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(648, 17)
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.BaseLayoutItem).Text = "Základné nastavenia"
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.SimpleLabelItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(118, 13)
        Me.BLayoutControlItemTyp1.Control = Me.BImageComboBoxEditDruh
        CType(Me.BLayoutControlItemTyp1, DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Typ"
        CType(Me.BLayoutControlItemTyp1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 89)
        CType(Me.BLayoutControlItemTyp1, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemTyp1"
        CType(Me.BLayoutControlItemTyp1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(284, 24)
        CType(Me.BLayoutControlItemTyp1, DevExpress.XtraLayout.BaseLayoutItem).Text = "Druh "
        CType(Me.BLayoutControlItemTyp1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.layGenerovatPrazdneTagy, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditGenerovatPrazdneTagy
        CType(Me.layGenerovatPrazdneTagy, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(294, 89)
        CType(Me.layGenerovatPrazdneTagy, DevExpress.XtraLayout.BaseLayoutItem).Name = "layGenerovatPrazdneTagy"
        CType(Me.layGenerovatPrazdneTagy, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(168, 24)
        CType(Me.layGenerovatPrazdneTagy, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.layFTP, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXnoFTP
        CType(Me.layFTP, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(307, 65)
        CType(Me.layFTP, DevExpress.XtraLayout.BaseLayoutItem).Name = "layFTP"
        CType(Me.layFTP, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(341, 24)
        CType(Me.layFTP, DevExpress.XtraLayout.BaseLayoutItem).Text = "Uložiť na FTP"
        CType(Me.layFTP, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        CType(Me.layVyradit, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditVyradit
        CType(Me.layVyradit, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(462, 89)
        CType(Me.layVyradit, DevExpress.XtraLayout.BaseLayoutItem).Name = "layVyradit"
        CType(Me.layVyradit, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(186, 24)
        CType(Me.layVyradit, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(284, 89)
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem1"
        CType(Me.BEmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 24)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(297, 65)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem3"
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 24)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.layOdstranLokalneXmlPoOdoslani, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditPoOdoslaniOdstranXml
        CType(Me.layOdstranLokalneXmlPoOdoslani, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 113)
        CType(Me.layOdstranLokalneXmlPoOdoslani, DevExpress.XtraLayout.BaseLayoutItem).Name = "layOdstranLokalneXmlPoOdoslani"
        CType(Me.layOdstranLokalneXmlPoOdoslani, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(294, 24)
        CType(Me.layOdstranLokalneXmlPoOdoslani, DevExpress.XtraLayout.BaseLayoutItem).Text = "Po úspešnom odoslaní na FTP, odstrániť lokálne XML"
        CType(Me.layOdstranLokalneXmlPoOdoslani, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BEmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(294, 113)
        CType(Me.BEmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "BEmptySpaceItem3"
        CType(Me.BEmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(168, 24)
        Me.BLayoutControlItem1.Control = Me.BCheckEditNegenerovatPrevadzky
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(462, 113)
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "item0"
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(186, 24)
        CType(Me.BLayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).DajLenPrezeranie = False
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).EditValueObject = Nothing
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).EnterIndex = 0
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).EnterStop = False
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObjImpTypDokladuPO.Location = New System.Drawing.Point(111, 208)
        Me.BLookUpEditObjImpTypDokladuPO.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditObjImpTypDokladuPO.Name = "BLookUpEditObjImpTypDokladuPO"
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).NoCriteriaAutoHodnota = False
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).NoUpAndDown = True
        CType(Me.BLookUpEditObjImpTypDokladuPO.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditObjImpTypDokladuPO.Size = New System.Drawing.Size(221, 20)
        Me.BLookUpEditObjImpTypDokladuPO.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditObjImpTypDokladuPO.TabIndex = 104
        CType(Me.BLookUpEditObjImpTypDokladuPO, ObneDor.Fw.Win.bLookUpEditBase).VypniTriBodkyTlacitka = False
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditObjImpTypDokladuPO
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 41)
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemObjImpTypDokladuPO"
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(312, 24)
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, DevExpress.XtraLayout.BaseLayoutItem).Text = "Typ dokladu PO"
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(75, 13)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 612)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditWebObchod"
        Me.Text = "Napojenie na webový obchod"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BButtonEditParametreClickEshop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObjNenajdenaPolBodkova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNerozpisovatStavyPoSkladoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovatSkupinoveKartyAkoVarianty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNegenerovatPrevadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetObjednavokNaJedenRequest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditObjTestovaciMod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditExportovanieKategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupObjKrajina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportStavovObjExportovatPoZmeneStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportKarietIbaZmenene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKartyIdSkladuEshopu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozdelitPodlaStavovCp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDalsieSkladyCp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditCpImpSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditCpImpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportKarietExportovatIbaStavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditDphSadzbaZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditDphSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportovanymTagomZobrazitPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoOdoslaniOdstranXml.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjednavkyLinkNaStiahnutieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozdelitPodlaStavov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditKCisloPreZlavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyradit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoFTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKartyExpOdberatelskeCenyAjZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKartyExpOdberatelskeCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezhodaMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatPrazdneTagy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKartyPoSkladoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjImpSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjImpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditKartyExpCenySklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditKartyExpCenyNeprihlaseny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditKartyExpCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKartyExpObrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKartyExpCennik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditKartyExpSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKartyExpCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditKartyExpAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVarianty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatPrevadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDalsieSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKartyExportovatPlatne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDoklSkParagon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDoklSkPrevod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDoklSkDobierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDoklEuOssCod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDoklEuOssPrevod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDoklEuNoVatCod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjTypDoklEuNoVatPrevod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKartyDoKategorieExportovatStromMultiKatNamiestoSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroupObchody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupKartyExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCennik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartyObrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenyNeprihlaseny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCenySklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoSkladoch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartyExpOdberatelskeCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartyExpOdberatelskeCenyAjZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVarianty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovaneTagy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDphSadzbaZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySadzbaDphZnizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovaneTagyVratanePopisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportKarietExportovatIbaStavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemExportovatPlatne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKartyIdSkladuEshopu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKartyIbaZmenene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovanieKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportovatSkupinoveKartyAkoVarianty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNerozpisovatStavyPoSkladoch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditExportKarietExportovatIbaStavyLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupObjednavkyImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjImpTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjImpSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjZalozitNovuOrgAkRozdielnyEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloNeskladovejKartyPrePolozkuZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDalsieSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjednavkyLinkNaStiahnutieXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjTypDoklSkParagon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjTypDoklSkPrevod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjTypDoklSkDobierka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjTypDoklEuOssCod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjTypDoklEuOssPrevod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjTypDoklEuNoVatCod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjTypDoklEuNoVatPrevod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjKrajina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTestovaciMod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocetObjednavokNaJedenRequest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjNenajdenaPolBodkova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGenerovatPrevadzky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupCenovePonuky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupStavyObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportStavovObjExportovatPoZmeneStavu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartyExpAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGenerovatPrazdneTagy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyradit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOdstranLokalneXmlPoOdoslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObjImpTypDokladuPO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjImpTypDokladuPO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
