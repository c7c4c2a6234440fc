Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2025
    Inherits [ObneDor].Fw.Win._frmEditDetail
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        'LCZakladDane03
        '
        Me.LCZakladDane03.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZakladDane03.TextToControlDistance = 5

        'LCNaDanovnika
        '
        Me.LCNaDanovnika.Control = Me.BCalcEditNaDanovnika
        Me.LCNaDanovnika.Location = New System.Drawing.Point(61, 144)
        Me.LCNaDanovnika.Name = "LCNaDanovnika"
        Me.LCNaDanovnika.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaDanovnika.Size = New System.Drawing.Size(275, 24)
        Me.LCNaDanovnika.Text = "04a - na daňovníka"
        Me.LCNaDanovnika.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaDanovnika.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNaDanovnika.TextToControlDistance = 5

        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 144)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(61, 121)
        Me.SimpleLabelItem1.Text = "z toho"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)

        'LCNaManzelku
        '
        Me.LCNaManzelku.Control = Me.BCalcEditNaManzelku
        Me.LCNaManzelku.Location = New System.Drawing.Point(61, 193)
        Me.LCNaManzelku.Name = "LCNaManzelku"
        Me.LCNaManzelku.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNaManzelku.Size = New System.Drawing.Size(373, 24)
        Me.LCNaManzelku.Text = "04b - na manželku(la)"
        Me.LCNaManzelku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNaManzelku.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNaManzelku.TextToControlDistance = 5

        'LCDDS
        '
        Me.LCDDS.Control = Me.BCalcEditPrispevkyDDS
        Me.LCDDS.Location = New System.Drawing.Point(61, 217)
        Me.LCDDS.Name = "LCDDS"
        Me.LCDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDDS.Size = New System.Drawing.Size(373, 24)
        Me.LCDDS.Text = "04c - príspevky DDS"
        Me.LCDDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDDS.TextSize = New System.Drawing.Size(170, 13)
        Me.LCDDS.TextToControlDistance = 5

        'LCNezdanitelneSpolu
        '
        Me.LCNezdanitelneSpolu.Control = Me.BCalcEditZnizenieSpolu
        Me.LCNezdanitelneSpolu.Location = New System.Drawing.Point(61, 241)
        Me.LCNezdanitelneSpolu.Name = "LCNezdanitelneSpolu"
        Me.LCNezdanitelneSpolu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNezdanitelneSpolu.Size = New System.Drawing.Size(373, 24)
        Me.LCNezdanitelneSpolu.Text = "SPOLU:"
        Me.LCNezdanitelneSpolu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNezdanitelneSpolu.TextSize = New System.Drawing.Size(170, 13)
        Me.LCNezdanitelneSpolu.TextToControlDistance = 5

        'LCZdanitelnaMzda
        '
        Me.LCZdanitelnaMzda.Control = Me.BCalcEditZdanitelneMzda
        Me.LCZdanitelnaMzda.Location = New System.Drawing.Point(0, 265)
        Me.LCZdanitelnaMzda.Name = "LCZdanitelnaMzda"
        Me.LCZdanitelnaMzda.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZdanitelnaMzda.Size = New System.Drawing.Size(434, 24)
        Me.LCZdanitelnaMzda.Text = "05 - Zdaniteľná mzda"
        Me.LCZdanitelnaMzda.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZdanitelnaMzda.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZdanitelnaMzda.TextToControlDistance = 5

        'LCDan
        '
        Me.LCDan.Control = Me.BCalcEditDan
        Me.LCDan.Location = New System.Drawing.Point(0, 289)
        Me.LCDan.Name = "LCDan"
        Me.LCDan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDan.Size = New System.Drawing.Size(434, 24)
        Me.LCDan.Text = "06 - Daň"
        Me.LCDan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDan.TextSize = New System.Drawing.Size(230, 13)
        Me.LCDan.TextToControlDistance = 5

        'LCZDNaZamPremiu
        '
        Me.LCZDNaZamPremiu.Control = Me.BCalcEditZDNaZamesPremiu
        Me.LCZDNaZamPremiu.Location = New System.Drawing.Point(0, 313)
        Me.LCZDNaZamPremiu.Name = "LCZDNaZamPremiu"
        Me.LCZDNaZamPremiu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZDNaZamPremiu.Size = New System.Drawing.Size(434, 24)
        Me.LCZDNaZamPremiu.Text = "Základ dane na uplatnenie zamestnan. prémie"
        Me.LCZDNaZamPremiu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZDNaZamPremiu.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZDNaZamPremiu.TextToControlDistance = 5

        'LCPocMesZamPremia
        '
        Me.LCPocMesZamPremia.Control = Me.BCalcEditPocetMesPreZamPremiu
        Me.LCPocMesZamPremia.Location = New System.Drawing.Point(0, 337)
        Me.LCPocMesZamPremia.Name = "LCPocMesZamPremia"
        Me.LCPocMesZamPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPocMesZamPremia.Size = New System.Drawing.Size(434, 24)
        Me.LCPocMesZamPremia.Text = "Počet mesiacov na uplatnenie zam. prémie"
        Me.LCPocMesZamPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPocMesZamPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCPocMesZamPremia.TextToControlDistance = 5

        'LCZamestnaneckaPremia
        '
        Me.LCZamestnaneckaPremia.Control = Me.BCalcEditZamestnaneckaPremia
        Me.LCZamestnaneckaPremia.Location = New System.Drawing.Point(0, 361)
        Me.LCZamestnaneckaPremia.Name = "LCZamestnaneckaPremia"
        Me.LCZamestnaneckaPremia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamestnaneckaPremia.Size = New System.Drawing.Size(434, 24)
        Me.LCZamestnaneckaPremia.Text = "07 - Zamestnanecká prémia"
        Me.LCZamestnaneckaPremia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamestnaneckaPremia.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZamestnaneckaPremia.TextToControlDistance = 5

        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(447, 408)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(407, 14)

        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(434, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(13, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(13, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(13, 422)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom

        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(61, 48)
        Me.SimpleLabelItem2.Text = "z toho"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(50, 20)

        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(61, 24)

        'LCNarokNaDB
        '
        Me.LCNarokNaDB.Control = Me.BCalcEditNarokNaDB
        Me.LCNarokNaDB.Location = New System.Drawing.Point(447, 0)
        Me.LCNarokNaDB.Name = "LCNarokNaDB"
        Me.LCNarokNaDB.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNarokNaDB.Size = New System.Drawing.Size(306, 24)
        Me.LCNarokNaDB.Text = "09 - Nárok na daňový bonus"
        Me.LCNarokNaDB.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNarokNaDB.TextSize = New System.Drawing.Size(177, 13)
        Me.LCNarokNaDB.TextToControlDistance = 5

        'LCDBVyplateny
        '
        Me.LCDBVyplateny.Control = Me.BCalcEditDBVyplateny
        Me.LCDBVyplateny.Location = New System.Drawing.Point(447, 48)
        Me.LCDBVyplateny.Name = "LCDBVyplateny"
        Me.LCDBVyplateny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBVyplateny.Size = New System.Drawing.Size(407, 24)
        Me.LCDBVyplateny.Text = "10 - Daňový bonus priznaný a vyplatený"
        Me.LCDBVyplateny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBVyplateny.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBVyplateny.TextToControlDistance = 5

        'LCDBNaVyplatenie
        '
        Me.LCDBNaVyplatenie.Control = Me.BCalcEditDBNaVyplatenie
        Me.LCDBNaVyplatenie.Location = New System.Drawing.Point(447, 72)
        Me.LCDBNaVyplatenie.Name = "LCDBNaVyplatenie"
        Me.LCDBNaVyplatenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenie.Size = New System.Drawing.Size(407, 24)
        Me.LCDBNaVyplatenie.Text = "11 - Daňový bonus na vyplatenie"
        Me.LCDBNaVyplatenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenie.TextToControlDistance = 5

        'LCDBNaVyplatenieZnizODan
        '
        Me.LCDBNaVyplatenieZnizODan.Control = Me.BCalcEditDBNaVyplZnizODan
        Me.LCDBNaVyplatenieZnizODan.Location = New System.Drawing.Point(447, 96)
        Me.LCDBNaVyplatenieZnizODan.Name = "LCDBNaVyplatenieZnizODan"
        Me.LCDBNaVyplatenieZnizODan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenieZnizODan.Size = New System.Drawing.Size(407, 24)
        Me.LCDBNaVyplatenieZnizODan.Text = "12 - Daňový bonus na vyplatenie znižený o daň"
        Me.LCDBNaVyplatenieZnizODan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenieZnizODan.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenieZnizODan.TextToControlDistance = 5

        'LCDBNaVybratie
        '
        Me.LCDBNaVybratie.Control = Me.BCalcEditDBNaVybratie
        Me.LCDBNaVybratie.Location = New System.Drawing.Point(447, 120)
        Me.LCDBNaVybratie.Name = "LCDBNaVybratie"
        Me.LCDBNaVybratie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVybratie.Size = New System.Drawing.Size(407, 24)
        Me.LCDBNaVybratie.Text = "13 - Daňový bonus na vybratie"
        Me.LCDBNaVybratie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVybratie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVybratie.TextToControlDistance = 5

        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditDanZnizODanBonus
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(447, 144)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(407, 24)
        Me.BLayoutControlItem3.Text = "14 - Daň znížená o daňový bonus"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5

        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditNarokNaBonusNaUroky
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(447, 168)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(407, 24)
        Me.BLayoutControlItem4.Text = "15 - Nárok na bonus na zaplatené úroky"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5

        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditBonusNaZaplUroky
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(447, 192)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(407, 24)
        Me.BLayoutControlItem5.Text = "16 - Daňový bonus na zaplatené úroky"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem5.TextToControlDistance = 5

        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditDanZnizenaOBonusy
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(447, 216)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(407, 24)
        Me.BLayoutControlItem6.Text = "17 - Daň znížená o DB a bonus na zapl. úroky"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5

        'LCUhrnPreddavkov
        '
        Me.LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        Me.LCUhrnPreddavkov.Location = New System.Drawing.Point(447, 240)
        Me.LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        Me.LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPreddavkov.Size = New System.Drawing.Size(407, 24)
        Me.LCUhrnPreddavkov.Text = "18 - Úhrn preddavkov na daň"
        Me.LCUhrnPreddavkov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPreddavkov.TextSize = New System.Drawing.Size(241, 13)
        Me.LCUhrnPreddavkov.TextToControlDistance = 5

        'LCNedoplatokDane
        '
        Me.LCNedoplatokDane.Control = Me.BCalcEditNedoplatokDane
        Me.LCNedoplatokDane.Location = New System.Drawing.Point(447, 264)
        Me.LCNedoplatokDane.Name = "LCNedoplatokDane"
        Me.LCNedoplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNedoplatokDane.Size = New System.Drawing.Size(407, 24)
        Me.LCNedoplatokDane.Text = "19 - Nedoplatok dane"
        Me.LCNedoplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNedoplatokDane.TextSize = New System.Drawing.Size(241, 13)
        Me.LCNedoplatokDane.TextToControlDistance = 5

        'LCPreplatokDane
        '
        Me.LCPreplatokDane.Control = Me.BCalcEditPreplatokDane
        Me.LCPreplatokDane.Location = New System.Drawing.Point(447, 288)
        Me.LCPreplatokDane.Name = "LCPreplatokDane"
        Me.LCPreplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPreplatokDane.Size = New System.Drawing.Size(407, 24)
        Me.LCPreplatokDane.Text = "20 - Preplatok dane"
        Me.LCPreplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPreplatokDane.TextSize = New System.Drawing.Size(241, 13)
        Me.LCPreplatokDane.TextToControlDistance = 5

        'LCDanNaUhradu
        '
        Me.LCDanNaUhradu.Control = Me.BCalcEditDanNaUhradu
        Me.LCDanNaUhradu.Location = New System.Drawing.Point(447, 312)
        Me.LCDanNaUhradu.Name = "LCDanNaUhradu"
        Me.LCDanNaUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanNaUhradu.Size = New System.Drawing.Size(407, 24)
        Me.LCDanNaUhradu.Text = "21 - Daň na úhradu"
        Me.LCDanNaUhradu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDanNaUhradu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDanNaUhradu.TextToControlDistance = 5

        'LCDanovyPreplatok
        '
        Me.LCDanovyPreplatok.Control = Me.BCalcEditDanovyPreplatok
        Me.LCDanovyPreplatok.Location = New System.Drawing.Point(447, 336)
        Me.LCDanovyPreplatok.Name = "LCDanovyPreplatok"
        Me.LCDanovyPreplatok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanovyPreplatok.Size = New System.Drawing.Size(407, 24)
        Me.LCDanovyPreplatok.Text = "21 - Daňový preplatok"
        Me.LCDanovyPreplatok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDanovyPreplatok.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDanovyPreplatok.TextToControlDistance = 5

        'LCZamtelVyberieSumu
        '
        Me.LCZamtelVyberieSumu.Control = Me.BCalcEditZamtelVyberie
        Me.LCZamtelVyberieSumu.Location = New System.Drawing.Point(447, 360)
        Me.LCZamtelVyberieSumu.Name = "LCZamtelVyberieSumu"
        Me.LCZamtelVyberieSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamtelVyberieSumu.Size = New System.Drawing.Size(407, 24)
        Me.LCZamtelVyberieSumu.Text = "22 - Zamestnávateľ vyberie od zamestnanca sumu"
        Me.LCZamtelVyberieSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamtelVyberieSumu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamtelVyberieSumu.TextToControlDistance = 5

        'LCZamtelVyplatiSumu
        '
        Me.LCZamtelVyplatiSumu.Control = Me.BCalcEditZamtelVyplati
        Me.LCZamtelVyplatiSumu.Location = New System.Drawing.Point(447, 384)
        Me.LCZamtelVyplatiSumu.Name = "LCZamtelVyplatiSumu"
        Me.LCZamtelVyplatiSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamtelVyplatiSumu.Size = New System.Drawing.Size(407, 24)
        Me.LCZamtelVyplatiSumu.Text = "22 - Zamestnávateľ vyplati zamestnancovi sumu"
        Me.LCZamtelVyplatiSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamtelVyplatiSumu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamtelVyplatiSumu.TextToControlDistance = 5

        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 409)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(434, 13)

        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPrijemManzelky
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(61, 168)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(275, 25)
        Me.BLayoutControlItem2.Text = "Príjem manželky(la)"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(170, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5

        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditPocetMesManzel
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(336, 169)
        Me.BLayoutControlItem8.MinSize = New System.Drawing.Size(60, 24)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(98, 24)
        Me.BLayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem8.TextVisible = False

        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(447, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(29, 24)

        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditPocetDeti
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(476, 24)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItem10.Text = "Počet detí"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(74, 13)

        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditPocetMesiacovDB
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(639, 24)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(215, 24)
        Me.BLayoutControlItem11.Text = "Počet mesiacov"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(74, 13)

        'LCZamPremiaNesprVypl
        '
        Me.LCZamPremiaNesprVypl.Control = Me.BCalcEditSumaNesprVyplZamPremie
        Me.LCZamPremiaNesprVypl.Location = New System.Drawing.Point(0, 385)
        Me.LCZamPremiaNesprVypl.Name = "LCZamPremiaNesprVypl"
        Me.LCZamPremiaNesprVypl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamPremiaNesprVypl.Size = New System.Drawing.Size(434, 24)
        Me.LCZamPremiaNesprVypl.Text = "08 - Suma zam. prémie nesprávne vyplatenej"
        Me.LCZamPremiaNesprVypl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamPremiaNesprVypl.TextSize = New System.Drawing.Size(230, 13)
        Me.LCZamPremiaNesprVypl.TextToControlDistance = 5

        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditUzamkniNCZD
        Me.LayoutControlItem1.Location = New System.Drawing.Point(336, 144)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 3)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(98, 25)
        Me.LayoutControlItem1.Text = " Uzamkni"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False

        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCheckEditNarokNaDBzamok
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(753, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(101, 24)
        Me.BLayoutControlItem13.TextVisible = False

        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonPrepocitaj
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(880, 32)
        Me.LayoutControlItem16.TextVisible = False

        '
        'EditRZD2025
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(884, 577)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "EditRZD2025"
        Me.RokVisible = True
        Me.Text = "Ročné zúčtovanie dane za rok 2025"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNarokNaDBzamok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPosielaDvePercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMesiacovDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDeti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMesManzel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemManzelky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanZnizenaOBonusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUzamkniNCZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVykonaneRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZiadostRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamtelVyplati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamtelVyberie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyPreplatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanNaUhradu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPreplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNedoplatokDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPreddavkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBNaVybratie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBNaVyplZnizODan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBNaVyplatenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDBVyplateny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokNaDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaNesprVyplZamPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZamestnaneckaPremia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMesPreZamPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZDNaZamesPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZnizenieSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdanitelneMzda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkyDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaManzelku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNaDanovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocialne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoistne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnDohody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUhrnPrijmov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSumaZdravotnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZiadostRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPracPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLDatumVykonanieRZD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLabelOdoslanePotvrdenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPrijmov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZTohoDohody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPoistneho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSocialne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZakladDane03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaDanovnika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNaManzelku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNezdanitelneSpolu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZdanitelnaMzda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZDNaZamPremiu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPocMesZamPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamestnaneckaPremia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNarokNaDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBVyplateny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVyplatenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVyplatenieZnizODan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDBNaVybratie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCUhrnPreddavkov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNedoplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPreplatokDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanNaUhradu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDanovyPreplatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamtelVyberieSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamtelVyplatiSumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
