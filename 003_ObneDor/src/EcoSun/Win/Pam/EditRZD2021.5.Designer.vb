Namespace EcoSun.Win.Pam
Partial Class EditRZD2021
   Inherits ObneDor.Fw.Win._frmEditDetail

   <System.Diagnostics.DebuggerStepThrough()>
   Private Sub InitializeComponentPart4()

        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(404, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(13, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(13, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(13, 436)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(61, 48)
        Me.SimpleLabelItem2.Text = "z toho"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(50, 20)
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(61, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.Control = Me.BCheckEditUzamkniNCZD
        Me.LayoutControlItem1.ImageOptions.Image = My.Resources.Resources.pin_blue2
        Me.LayoutControlItem1.Location = New System.Drawing.Point(296, 144)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 3)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(108, 24)
        Me.LayoutControlItem1.Text = " "
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 16)
        Me.LCNarokNaDB.Control = Me.BCalcEditNarokNaDB
        Me.LCNarokNaDB.Location = New System.Drawing.Point(417, 0)
        Me.LCNarokNaDB.Name = "LCNarokNaDB"
        Me.LCNarokNaDB.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNarokNaDB.Size = New System.Drawing.Size(433, 24)
        Me.LCNarokNaDB.Text = "09 - Nárok na daňový bonus"
        Me.LCNarokNaDB.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNarokNaDB.TextSize = New System.Drawing.Size(241, 13)
        Me.LCNarokNaDB.TextToControlDistance = 5
        Me.LCDBVyplateny.Control = Me.BCalcEditDBVyplateny
        Me.LCDBVyplateny.Location = New System.Drawing.Point(417, 48)
        Me.LCDBVyplateny.Name = "LCDBVyplateny"
        Me.LCDBVyplateny.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBVyplateny.Size = New System.Drawing.Size(433, 24)
        Me.LCDBVyplateny.Text = "10 - Daňový bonus priznaný a vyplatený"
        Me.LCDBVyplateny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBVyplateny.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBVyplateny.TextToControlDistance = 5
        Me.LCDBNaVyplatenie.Control = Me.BCalcEditDBNaVyplatenie
        Me.LCDBNaVyplatenie.Location = New System.Drawing.Point(417, 72)
        Me.LCDBNaVyplatenie.Name = "LCDBNaVyplatenie"
        Me.LCDBNaVyplatenie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenie.Size = New System.Drawing.Size(433, 24)
        Me.LCDBNaVyplatenie.Text = "11 - Daňový bonus na vyplatenie"
        Me.LCDBNaVyplatenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenie.TextToControlDistance = 5
        Me.LCDBNaVyplatenieZnizODan.Control = Me.BCalcEditDBNaVyplZnizODan
        Me.LCDBNaVyplatenieZnizODan.Location = New System.Drawing.Point(417, 96)
        Me.LCDBNaVyplatenieZnizODan.Name = "LCDBNaVyplatenieZnizODan"
        Me.LCDBNaVyplatenieZnizODan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVyplatenieZnizODan.Size = New System.Drawing.Size(433, 24)
        Me.LCDBNaVyplatenieZnizODan.Text = "12 - Daňový bonus na vyplatenie znižený o daň"
        Me.LCDBNaVyplatenieZnizODan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVyplatenieZnizODan.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVyplatenieZnizODan.TextToControlDistance = 5
        Me.LCDBNaVybratie.Control = Me.BCalcEditDBNaVybratie
        Me.LCDBNaVybratie.Location = New System.Drawing.Point(417, 120)
        Me.LCDBNaVybratie.Name = "LCDBNaVybratie"
        Me.LCDBNaVybratie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDBNaVybratie.Size = New System.Drawing.Size(433, 24)
        Me.LCDBNaVybratie.Text = "13 - Daňový bonus na vybratie"
        Me.LCDBNaVybratie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDBNaVybratie.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDBNaVybratie.TextToControlDistance = 5
        Me.BLayoutControlItem3.Control = Me.BCalcEditDanZnizODanBonus
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(417, 144)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(433, 24)
        Me.BLayoutControlItem3.Text = "14 - Daň znížená o daňový bonus"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        Me.BLayoutControlItem4.Control = Me.BCalcEditNarokNaBonusNaUroky
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(417, 168)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(433, 24)
        Me.BLayoutControlItem4.Text = "15 - Nárok na bonus na zaplatené úroky"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        Me.BLayoutControlItem5.Control = Me.BCalcEditBonusNaZaplUroky
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(417, 192)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(433, 24)
        Me.BLayoutControlItem5.Text = "16 - Daňový bonus na zaplatené úroky"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        Me.BLayoutControlItem6.Control = Me.BCalcEditDanZnizenaOBonusy
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(417, 216)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(433, 24)
        Me.BLayoutControlItem6.Text = "17 - Daň znížená o DB a bonus na zapl. úroky"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(241, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        Me.LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        Me.LCUhrnPreddavkov.Location = New System.Drawing.Point(417, 240)
        Me.LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        Me.LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCUhrnPreddavkov.Size = New System.Drawing.Size(433, 24)
        Me.LCUhrnPreddavkov.Text = "18 - Úhrn preddavkov na daň"
        Me.LCUhrnPreddavkov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCUhrnPreddavkov.TextSize = New System.Drawing.Size(241, 13)
        Me.LCUhrnPreddavkov.TextToControlDistance = 5
        Me.LCNedoplatokDane.Control = Me.BCalcEditNedoplatokDane
        Me.LCNedoplatokDane.Location = New System.Drawing.Point(417, 264)
        Me.LCNedoplatokDane.Name = "LCNedoplatokDane"
        Me.LCNedoplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCNedoplatokDane.Size = New System.Drawing.Size(433, 24)
        Me.LCNedoplatokDane.Text = "19 - Nedoplatok dane"
        Me.LCNedoplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCNedoplatokDane.TextSize = New System.Drawing.Size(241, 13)
        Me.LCNedoplatokDane.TextToControlDistance = 5
        Me.LCPreplatokDane.Control = Me.BCalcEditPreplatokDane
        Me.LCPreplatokDane.Location = New System.Drawing.Point(417, 288)
        Me.LCPreplatokDane.Name = "LCPreplatokDane"
        Me.LCPreplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPreplatokDane.Size = New System.Drawing.Size(433, 24)
        Me.LCPreplatokDane.Text = "20 - Preplatok dane"
        Me.LCPreplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPreplatokDane.TextSize = New System.Drawing.Size(241, 13)
        Me.LCPreplatokDane.TextToControlDistance = 5
        Me.LCDanNaUhradu.Control = Me.BCalcEditDanNaUhradu
        Me.LCDanNaUhradu.Location = New System.Drawing.Point(417, 312)
        Me.LCDanNaUhradu.Name = "LCDanNaUhradu"
        Me.LCDanNaUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanNaUhradu.Size = New System.Drawing.Size(433, 24)
        Me.LCDanNaUhradu.Text = "21 - Daň na úhradu"
        Me.LCDanNaUhradu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDanNaUhradu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDanNaUhradu.TextToControlDistance = 5
        Me.LCDanovyPreplatok.Control = Me.BCalcEditDanovyPreplatok
        Me.LCDanovyPreplatok.Location = New System.Drawing.Point(417, 336)
        Me.LCDanovyPreplatok.Name = "LCDanovyPreplatok"
        Me.LCDanovyPreplatok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCDanovyPreplatok.Size = New System.Drawing.Size(433, 24)
        Me.LCDanovyPreplatok.Text = "21 - Daňový preplatok"
        Me.LCDanovyPreplatok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCDanovyPreplatok.TextSize = New System.Drawing.Size(241, 13)
        Me.LCDanovyPreplatok.TextToControlDistance = 5
        Me.LCZamtelVyberieSumu.Control = Me.BCalcEditZamtelVyberie
        Me.LCZamtelVyberieSumu.Location = New System.Drawing.Point(417, 360)
        Me.LCZamtelVyberieSumu.Name = "LCZamtelVyberieSumu"
        Me.LCZamtelVyberieSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamtelVyberieSumu.Size = New System.Drawing.Size(433, 24)
        Me.LCZamtelVyberieSumu.Text = "22 - Zamestnávateľ vyberie od zamestnanca sumu"
        Me.LCZamtelVyberieSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamtelVyberieSumu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamtelVyberieSumu.TextToControlDistance = 5
        Me.LCZamtelVyplatiSumu.Control = Me.BCalcEditZamtelVyplati
        Me.LCZamtelVyplatiSumu.Location = New System.Drawing.Point(417, 384)
        Me.LCZamtelVyplatiSumu.Name = "LCZamtelVyplatiSumu"
        Me.LCZamtelVyplatiSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamtelVyplatiSumu.Size = New System.Drawing.Size(433, 24)
        Me.LCZamtelVyplatiSumu.Text = "22 - Zamestnávateľ vyplati zamestnancovi sumu"
        Me.LCZamtelVyplatiSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamtelVyplatiSumu.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamtelVyplatiSumu.TextToControlDistance = 5
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 408)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(404, 28)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.Control = Me.BCalcEditPrijemManzelky
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(60, 168)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(236, 24)
        Me.BLayoutControlItem2.Text = "Príjem manželky(la)"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(170, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        Me.BLayoutControlItem8.Control = Me.BCalcEditPocetMesManzel
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(296, 168)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(108, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(417, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(58, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.Control = Me.BCalcEditPocetDeti
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(475, 24)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(187, 24)
        Me.BLayoutControlItem10.Text = "Počet detí"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(74, 13)
        Me.BLayoutControlItem11.Control = Me.BCalcEditPocetMesiacovDB
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(662, 24)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(188, 24)
        Me.BLayoutControlItem11.Text = "Počet mesiacov"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(74, 13)
        Me.LCZamPremiaNesprVypl.Control = Me.BCalcEditSumaNesprVyplZamPremie
        Me.LCZamPremiaNesprVypl.Location = New System.Drawing.Point(0, 384)
        Me.LCZamPremiaNesprVypl.Name = "LCZamPremiaNesprVypl"
        Me.LCZamPremiaNesprVypl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCZamPremiaNesprVypl.Size = New System.Drawing.Size(404, 24)
        Me.LCZamPremiaNesprVypl.Text = "08 - Suma zam. prémie nesprávne vyplatenej"
        Me.LCZamPremiaNesprVypl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCZamPremiaNesprVypl.TextSize = New System.Drawing.Size(241, 13)
        Me.LCZamPremiaNesprVypl.TextToControlDistance = 5
        Me.LayoutControlItem16.Control = Me.BSimpleButtonPrepocitaj
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(876, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(884, 564)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "EditRZD2021"
        Me.RokVisible = True
        Me.Text = "Ročné zúčtovanie dane"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPosielaDvePercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace
