Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2023
    Inherits Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'EmptySpaceItem7
        '
        EmptySpaceItem7.Size = New Size(13, 488)
        EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        EmptySpaceItem7.TextSize = New Size(0, 0)
        '
        'SimpleLabelItem2
        '
        SimpleLabelItem2.AllowHotTrack = False
        SimpleLabelItem2.Location = New Point(0, 72)
        SimpleLabelItem2.Name = "SimpleLabelItem2"
        SimpleLabelItem2.Size = New Size(61, 48)
        SimpleLabelItem2.Text = "z toho"
        SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        SimpleLabelItem2.TextSize = New Size(50, 20)
        '
        'EmptySpaceItem2
        '
        EmptySpaceItem2.AllowHotTrack = False
        EmptySpaceItem2.Location = New Point(0, 24)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New Size(61, 24)
        EmptySpaceItem2.TextSize = New Size(0, 0)
        '
        'LCNarokNaDB
        '
        LCNarokNaDB.Control = BCalcEditNarokNaDB
        LCNarokNaDB.Location = New Point(447, 0)
        LCNarokNaDB.Name = "LCNarokNaDB"
        LCNarokNaDB.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCNarokNaDB.Size = New Size(306, 24)
        LCNarokNaDB.Text = "09 - Nárok na daňový bonus"
        LCNarokNaDB.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCNarokNaDB.TextSize = New Size(177, 13)
        LCNarokNaDB.TextToControlDistance = 5
        '
        'LCDBVyplateny
        '
        LCDBVyplateny.Control = BCalcEditDBVyplateny
        LCDBVyplateny.Location = New Point(447, 48)
        LCDBVyplateny.Name = "LCDBVyplateny"
        LCDBVyplateny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDBVyplateny.Size = New Size(407, 24)
        LCDBVyplateny.Text = "10 - Daňový bonus priznaný a vyplatený"
        LCDBVyplateny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCDBVyplateny.TextSize = New Size(241, 13)
        LCDBVyplateny.TextToControlDistance = 5
        '
        'LCDBNaVyplatenie
        '
        LCDBNaVyplatenie.Control = BCalcEditDBNaVyplatenie
        LCDBNaVyplatenie.Location = New Point(447, 72)
        LCDBNaVyplatenie.Name = "LCDBNaVyplatenie"
        LCDBNaVyplatenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDBNaVyplatenie.Size = New Size(407, 24)
        LCDBNaVyplatenie.Text = "11 - Daňový bonus na vyplatenie"
        LCDBNaVyplatenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCDBNaVyplatenie.TextSize = New Size(241, 13)
        LCDBNaVyplatenie.TextToControlDistance = 5
        '
        'LCDBNaVyplatenieZnizODan
        '
        LCDBNaVyplatenieZnizODan.Control = BCalcEditDBNaVyplZnizODan
        LCDBNaVyplatenieZnizODan.Location = New Point(447, 96)
        LCDBNaVyplatenieZnizODan.Name = "LCDBNaVyplatenieZnizODan"
        LCDBNaVyplatenieZnizODan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDBNaVyplatenieZnizODan.Size = New Size(407, 24)
        LCDBNaVyplatenieZnizODan.Text = "12 - Daňový bonus na vyplatenie znižený o daň"
        LCDBNaVyplatenieZnizODan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCDBNaVyplatenieZnizODan.TextSize = New Size(241, 13)
        LCDBNaVyplatenieZnizODan.TextToControlDistance = 5
        '
        'LCDBNaVybratie
        '
        LCDBNaVybratie.Control = BCalcEditDBNaVybratie
        LCDBNaVybratie.Location = New Point(447, 120)
        LCDBNaVybratie.Name = "LCDBNaVybratie"
        LCDBNaVybratie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDBNaVybratie.Size = New Size(407, 24)
        LCDBNaVybratie.Text = "13 - Daňový bonus na vybratie"
        LCDBNaVybratie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCDBNaVybratie.TextSize = New Size(241, 13)
        LCDBNaVybratie.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        BLayoutControlItem3.Control = BCalcEditDanZnizODanBonus
        BLayoutControlItem3.Location = New Point(447, 144)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem3.Size = New Size(407, 24)
        BLayoutControlItem3.Text = "14 - Daň znížená o daňový bonus"
        BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem3.TextSize = New Size(241, 20)
        BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        BLayoutControlItem4.Control = BCalcEditNarokNaBonusNaUroky
        BLayoutControlItem4.Location = New Point(447, 168)
        BLayoutControlItem4.Name = "BLayoutControlItem4"
        BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem4.Size = New Size(407, 24)
        BLayoutControlItem4.Text = "15 - Nárok na bonus na zaplatené úroky"
        BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem4.TextSize = New Size(241, 20)
        BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        BLayoutControlItem5.Control = BCalcEditBonusNaZaplUroky
        BLayoutControlItem5.Location = New Point(447, 192)
        BLayoutControlItem5.Name = "BLayoutControlItem5"
        BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem5.Size = New Size(407, 24)
        BLayoutControlItem5.Text = "16 - Daňový bonus na zaplatené úroky"
        BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem5.TextSize = New Size(241, 20)
        BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        BLayoutControlItem6.Control = BCalcEditDanZnizenaOBonusy
        BLayoutControlItem6.Location = New Point(447, 216)
        BLayoutControlItem6.Name = "BLayoutControlItem6"
        BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem6.Size = New Size(407, 24)
        BLayoutControlItem6.Text = "17 - Daň znížená o DB a bonus na zapl. úroky"
        BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem6.TextSize = New Size(241, 20)
        BLayoutControlItem6.TextToControlDistance = 5
        '
        'LCUhrnPreddavkov
        '
        LCUhrnPreddavkov.Control = BCalcEditUhrnPreddavkov
        LCUhrnPreddavkov.Location = New Point(447, 240)
        LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCUhrnPreddavkov.Size = New Size(407, 24)
        LCUhrnPreddavkov.Text = "18 - Úhrn preddavkov na daň"
        LCUhrnPreddavkov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCUhrnPreddavkov.TextSize = New Size(241, 13)
        LCUhrnPreddavkov.TextToControlDistance = 5
        '
        'LCNedoplatokDane
        '
        LCNedoplatokDane.Control = BCalcEditNedoplatokDane
        LCNedoplatokDane.Location = New Point(447, 264)
        LCNedoplatokDane.Name = "LCNedoplatokDane"
        LCNedoplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCNedoplatokDane.Size = New Size(407, 24)
        LCNedoplatokDane.Text = "19 - Nedoplatok dane"
        LCNedoplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCNedoplatokDane.TextSize = New Size(241, 13)
        LCNedoplatokDane.TextToControlDistance = 5
        '
        'LCPreplatokDane
        '
        LCPreplatokDane.Control = BCalcEditPreplatokDane
        LCPreplatokDane.Location = New Point(447, 288)
        LCPreplatokDane.Name = "LCPreplatokDane"
        LCPreplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCPreplatokDane.Size = New Size(407, 24)
        LCPreplatokDane.Text = "20 - Preplatok dane"
        LCPreplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCPreplatokDane.TextSize = New Size(241, 13)
        LCPreplatokDane.TextToControlDistance = 5
        '
        'LCDanNaUhradu
        '
        LCDanNaUhradu.Control = BCalcEditDanNaUhradu
        LCDanNaUhradu.Location = New Point(447, 312)
        LCDanNaUhradu.Name = "LCDanNaUhradu"
        LCDanNaUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDanNaUhradu.Size = New Size(407, 24)
        LCDanNaUhradu.Text = "21 - Daň na úhradu"
        LCDanNaUhradu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCDanNaUhradu.TextSize = New Size(241, 13)
        LCDanNaUhradu.TextToControlDistance = 5
        '
        'LCDanovyPreplatok
        '
        LCDanovyPreplatok.Control = BCalcEditDanovyPreplatok
        LCDanovyPreplatok.Location = New Point(447, 336)
        LCDanovyPreplatok.Name = "LCDanovyPreplatok"
        LCDanovyPreplatok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDanovyPreplatok.Size = New Size(407, 24)
        LCDanovyPreplatok.Text = "21 - Daňový preplatok"
        LCDanovyPreplatok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCDanovyPreplatok.TextSize = New Size(241, 13)
        LCDanovyPreplatok.TextToControlDistance = 5
        '
        'LCZamtelVyberieSumu
        '
        LCZamtelVyberieSumu.Control = BCalcEditZamtelVyberie
        LCZamtelVyberieSumu.Location = New Point(447, 360)
        LCZamtelVyberieSumu.Name = "LCZamtelVyberieSumu"
        LCZamtelVyberieSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamtelVyberieSumu.Size = New Size(407, 24)
        LCZamtelVyberieSumu.Text = "22 - Zamestnávateľ vyberie od zamestnanca sumu"
        LCZamtelVyberieSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCZamtelVyberieSumu.TextSize = New Size(241, 13)
        LCZamtelVyberieSumu.TextToControlDistance = 5
        '
        'LCZamtelVyplatiSumu
        '
        LCZamtelVyplatiSumu.Control = BCalcEditZamtelVyplati
        LCZamtelVyplatiSumu.Location = New Point(447, 384)
        LCZamtelVyplatiSumu.Name = "LCZamtelVyplatiSumu"
        LCZamtelVyplatiSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamtelVyplatiSumu.Size = New Size(407, 24)
        LCZamtelVyplatiSumu.Text = "22 - Zamestnávateľ vyplati zamestnancovi sumu"
        LCZamtelVyplatiSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCZamtelVyplatiSumu.TextSize = New Size(241, 13)
        LCZamtelVyplatiSumu.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(0, 409)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(434, 79)
        EmptySpaceItem3.TextSize = New Size(0, 0)
        '
        'BLayoutControlItem2
        '
        BLayoutControlItem2.Control = BCalcEditPrijemManzelky
        BLayoutControlItem2.Location = New Point(61, 168)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem2.Size = New Size(275, 25)
        BLayoutControlItem2.Text = "Príjem manželky(la)"
        BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem2.TextSize = New Size(170, 20)
        BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        BLayoutControlItem8.Control = BCalcEditPocetMesManzel
        BLayoutControlItem8.Location = New Point(336, 169)
        BLayoutControlItem8.MinSize = New Size(60, 24)
        BLayoutControlItem8.Name = "BLayoutControlItem8"
        BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem8.Size = New Size(98, 24)
        BLayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        BLayoutControlItem8.TextSize = New Size(0, 0)
        BLayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem4
        '
        EmptySpaceItem4.AllowHotTrack = False
        EmptySpaceItem4.Location = New Point(447, 24)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New Size(29, 24)
        EmptySpaceItem4.TextSize = New Size(0, 0)
        '
        'BLayoutControlItem10
        '
        BLayoutControlItem10.Control = BCalcEditPocetDeti
        BLayoutControlItem10.Location = New Point(476, 24)
        BLayoutControlItem10.Name = "BLayoutControlItem10"
        BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem10.Size = New Size(163, 24)
        BLayoutControlItem10.Text = "Počet detí"
        BLayoutControlItem10.TextSize = New Size(74, 13)
        '
        'BLayoutControlItem11
        '
        BLayoutControlItem11.Control = BCalcEditPocetMesiacovDB
        BLayoutControlItem11.Location = New Point(639, 24)
        BLayoutControlItem11.Name = "BLayoutControlItem11"
        BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem11.Size = New Size(215, 24)
        BLayoutControlItem11.Text = "Počet mesiacov"
        BLayoutControlItem11.TextSize = New Size(74, 13)
        '
        'LCZamPremiaNesprVypl
        '
        LCZamPremiaNesprVypl.Control = BCalcEditSumaNesprVyplZamPremie
        LCZamPremiaNesprVypl.Location = New Point(0, 385)
        LCZamPremiaNesprVypl.Name = "LCZamPremiaNesprVypl"
        LCZamPremiaNesprVypl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamPremiaNesprVypl.Size = New Size(434, 24)
        LCZamPremiaNesprVypl.Text = "08 - Suma zam. prémie nesprávne vyplatenej"
        LCZamPremiaNesprVypl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCZamPremiaNesprVypl.TextSize = New Size(230, 13)
        LCZamPremiaNesprVypl.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        LayoutControlItem1.Control = BCheckEditUzamkniNCZD
        LayoutControlItem1.Location = New Point(336, 144)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 3)
        LayoutControlItem1.Size = New Size(98, 25)
        LayoutControlItem1.Text = " Uzamkni"
        LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextToControlDistance = 0
        LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem13
        '
        BLayoutControlItem13.Control = BCheckEditNarokNaDBzamok
        BLayoutControlItem13.Location = New Point(753, 0)
        BLayoutControlItem13.Name = "BLayoutControlItem13"
        BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem13.Size = New Size(101, 24)
        BLayoutControlItem13.TextSize = New Size(0, 0)
        BLayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem16
        '
        LayoutControlItem16.Control = BSimpleButtonPrepocitaj
        LayoutControlItem16.Location = New Point(0, 0)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New Size(880, 32)
        LayoutControlItem16.TextSize = New Size(0, 0)
        LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup2
        '
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {EmptySpaceItem1, LayoutControlGroup4})
        LayoutControlGroup2.Location = New Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup2.Size = New Size(880, 546)
        LayoutControlGroup2.Text = "Nastavenie RZD"
        '
        'EmptySpaceItem1
        '
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(0, 182)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(880, 364)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        '
        'LayoutControlGroup4
        '
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LCRok, LCZamestnanec, LCZiadostRZD, LCVykonanieRZD, LCPracPomer, CLDatumVykonanieRZD, EmptySpaceItem6, BLayoutControlItem9, BLayoutControlItem1, EmptySpaceItem9, EmptySpaceItem10, lciLabelOdoslanePotvrdenie})
        LayoutControlGroup4.Location = New Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        LayoutControlGroup4.Size = New Size(880, 182)
        LayoutControlGroup4.TextVisible = False
        '
        'LCRok
        '
        LCRok.Control = BTextEditRok
        LCRok.Location = New Point(0, 0)
        LCRok.Name = "LCRok"
        LCRok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCRok.Size = New Size(313, 30)
        LCRok.Text = "RZD za rok"
        LCRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCRok.TextSize = New Size(106, 13)
        LCRok.TextToControlDistance = 5
        '
        'LCZamestnanec
        '
        LCZamestnanec.Control = BLookUpEditXpcZamestnanec
        LCZamestnanec.Location = New Point(0, 30)
        LCZamestnanec.Name = "LCZamestnanec"
        LCZamestnanec.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamestnanec.Size = New Size(854, 24)
        LCZamestnanec.Text = "Zamestnanec"
        LCZamestnanec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCZamestnanec.TextSize = New Size(106, 13)
        LCZamestnanec.TextToControlDistance = 5
        '
        'LCZiadostRZD
        '
        LCZiadostRZD.Control = BCheckEditZiadostRZD
        LCZiadostRZD.Location = New Point(0, 54)
        LCZiadostRZD.Name = "LCZiadostRZD"
        LCZiadostRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZiadostRZD.Size = New Size(854, 24)
        LCZiadostRZD.TextSize = New Size(0, 0)
        LCZiadostRZD.TextVisible = False
        '
        'LCVykonanieRZD
        '
        LCVykonanieRZD.Control = BCheckEditVykonaneRZD
        LCVykonanieRZD.Location = New Point(0, 78)
        LCVykonanieRZD.Name = "LCVykonanieRZD"
        LCVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCVykonanieRZD.Size = New Size(296, 24)
        LCVykonanieRZD.TextSize = New Size(0, 0)
        LCVykonanieRZD.TextVisible = False
        '
        'LCPracPomer
        '
        LCPracPomer.Control = BLookUpEditXpcPracPomer
        LCPracPomer.Location = New Point(296, 102)
        LCPracPomer.Name = "LCPracPomer"
        LCPracPomer.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCPracPomer.Size = New Size(558, 24)
        LCPracPomer.Text = "Vyrovnanie dane vykonať na PP"
        LCPracPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        LCPracPomer.TextSize = New Size(154, 13)
        LCPracPomer.TextToControlDistance = 5
        '
        'CLDatumVykonanieRZD
        '
        CLDatumVykonanieRZD.Control = BDateEditDatumRZD
        CLDatumVykonanieRZD.Location = New Point(0, 102)
        CLDatumVykonanieRZD.Name = "CLDatumVykonanieRZD"
        CLDatumVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CLDatumVykonanieRZD.Size = New Size(296, 24)
        CLDatumVykonanieRZD.Text = "Dátum vykonania RZD"
        CLDatumVykonanieRZD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CLDatumVykonanieRZD.TextSize = New Size(106, 13)
        CLDatumVykonanieRZD.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        EmptySpaceItem6.AllowHotTrack = False
        EmptySpaceItem6.Location = New Point(313, 0)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New Size(29, 30)
        EmptySpaceItem6.TextSize = New Size(0, 0)
        '
        'BLayoutControlItem9
        '
        BLayoutControlItem9.Control = BDateEditDatumDoruceniaRZD
        BLayoutControlItem9.Location = New Point(433, 78)
        BLayoutControlItem9.Name = "BLayoutControlItem9"
        BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem9.Size = New Size(421, 24)
        BLayoutControlItem9.Text = "Dátum doručenia RZD"
        BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        BLayoutControlItem9.TextSize = New Size(154, 20)
        BLayoutControlItem9.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        BLayoutControlItem1.Control = BCheckEditPosielaDvePercenta
        BLayoutControlItem1.Location = New Point(0, 126)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New Size(272, 30)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem9
        '
        EmptySpaceItem9.AllowHotTrack = False
        EmptySpaceItem9.Location = New Point(296, 78)
        EmptySpaceItem9.Name = "EmptySpaceItem9"
        EmptySpaceItem9.Size = New Size(137, 24)
        EmptySpaceItem9.TextSize = New Size(0, 0)
        '
        'EmptySpaceItem10
        '
        EmptySpaceItem10.AllowHotTrack = False
        EmptySpaceItem10.Location = New Point(272, 126)
        EmptySpaceItem10.Name = "EmptySpaceItem10"
        EmptySpaceItem10.Size = New Size(582, 30)
        EmptySpaceItem10.TextSize = New Size(0, 0)
        '
        'lciLabelOdoslanePotvrdenie
        '
        lciLabelOdoslanePotvrdenie.Control = BLabel1
        lciLabelOdoslanePotvrdenie.Location = New Point(342, 0)
        lciLabelOdoslanePotvrdenie.Name = "lciLabelOdoslanePotvrdenie"
        lciLabelOdoslanePotvrdenie.Size = New Size(512, 30)
        lciLabelOdoslanePotvrdenie.TextSize = New Size(0, 0)
        lciLabelOdoslanePotvrdenie.TextVisible = False
        '
        'EditRZD2023
        '
        AutoScaleDimensions = New SizeF(6F, 13F)
        ClientSize = New Size(884, 606)
        Controls.Add(BLayoutControl1)
        Margin = New Padding(6)
        Name = "EditRZD2023"
        RokVisible = True
        Text = "Ročné zúčtovanie dane za rok 2023"
        Controls.SetChildIndex(UcStyriEditTlacitka1, 0)
        Controls.SetChildIndex(BLayoutControl1, 0)
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BCheckEditNarokNaDBzamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditPosielaDvePercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPocetMesiacovDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumDoruceniaRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPocetMesManzel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPrijemManzelky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanZnizenaOBonusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditUzamkniNCZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditXpcPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditVykonaneRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditZiadostRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZamtelVyplati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZamtelVyberie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanovyPreplatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPreplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNedoplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBNaVybratie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBNaVyplZnizODan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBNaVyplatenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBVyplateny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNarokNaDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSumaNesprVyplZamPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZamestnaneckaPremia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPocetMesPreZamPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZDNaZamesPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZnizenieSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZdanitelneMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNaManzelku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNaDanovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZakladDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSocialne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUhrnDohody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUhrnPrijmov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditXpcZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZakladDane01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCSDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZTohoDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZakladDane03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCNaDanovnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCNaManzelku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCNarokNaDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBVyplateny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBNaVyplatenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBNaVyplatenieZnizODan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBNaVybratie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCNedoplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCPreplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDanNaUhradu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCDanovyPreplatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamtelVyberieSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamtelVyplatiSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZiadostRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCPracPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CLDatumVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciLabelOdoslanePotvrdenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
End Namespace
