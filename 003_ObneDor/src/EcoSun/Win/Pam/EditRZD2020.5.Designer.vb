Namespace EcoSun.Win.Pam
Partial Class EditRZD2020
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItem5.TextSize = New System.Drawing.Size(241, 20)
        BLayoutControlItem5.TextToControlDistance = 5
        BLayoutControlItem6.Control = Me.BCalcEditDanZnizenaOBonusy
        BLayoutControlItem6.Location = New System.Drawing.Point(444, 216)
        BLayoutControlItem6.Name = "BLayoutControlItem6"
        BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem6.Size = New System.Drawing.Size(389, 24)
        BLayoutControlItem6.Text = "17 - Daň znížená o DB a bonus na zapl. úroky"
        BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItem6.TextSize = New System.Drawing.Size(241, 20)
        BLayoutControlItem6.TextToControlDistance = 5
        LCUhrnPreddavkov.Control = Me.BCalcEditUhrnPreddavkov
        LCUhrnPreddavkov.Location = New System.Drawing.Point(444, 240)
        LCUhrnPreddavkov.Name = "LCUhrnPreddavkov"
        LCUhrnPreddavkov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCUhrnPreddavkov.Size = New System.Drawing.Size(389, 24)
        LCUhrnPreddavkov.Text = "18 - Úhrn preddavkov na daň"
        LCUhrnPreddavkov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCUhrnPreddavkov.TextSize = New System.Drawing.Size(241, 13)
        LCUhrnPreddavkov.TextToControlDistance = 5
        LCNedoplatokDane.Control = Me.BCalcEditNedoplatokDane
        LCNedoplatokDane.Location = New System.Drawing.Point(444, 264)
        LCNedoplatokDane.Name = "LCNedoplatokDane"
        LCNedoplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCNedoplatokDane.Size = New System.Drawing.Size(389, 24)
        LCNedoplatokDane.Text = "19 - Nedoplatok dane"
        LCNedoplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCNedoplatokDane.TextSize = New System.Drawing.Size(241, 13)
        LCNedoplatokDane.TextToControlDistance = 5
        LCPreplatokDane.Control = Me.BCalcEditPreplatokDane
        LCPreplatokDane.Location = New System.Drawing.Point(444, 288)
        LCPreplatokDane.Name = "LCPreplatokDane"
        LCPreplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCPreplatokDane.Size = New System.Drawing.Size(389, 24)
        LCPreplatokDane.Text = "20 - Preplatok dane"
        LCPreplatokDane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCPreplatokDane.TextSize = New System.Drawing.Size(241, 13)
        LCPreplatokDane.TextToControlDistance = 5
        LCDanNaUhradu.Control = Me.BCalcEditDanNaUhradu
        LCDanNaUhradu.Location = New System.Drawing.Point(444, 312)
        LCDanNaUhradu.Name = "LCDanNaUhradu"
        LCDanNaUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDanNaUhradu.Size = New System.Drawing.Size(389, 24)
        LCDanNaUhradu.Text = "21 - Daň na úhradu"
        LCDanNaUhradu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCDanNaUhradu.TextSize = New System.Drawing.Size(241, 13)
        LCDanNaUhradu.TextToControlDistance = 5
        LCDanovyPreplatok.Control = Me.BCalcEditDanovyPreplatok
        LCDanovyPreplatok.Location = New System.Drawing.Point(444, 336)
        LCDanovyPreplatok.Name = "LCDanovyPreplatok"
        LCDanovyPreplatok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDanovyPreplatok.Size = New System.Drawing.Size(389, 24)
        LCDanovyPreplatok.Text = "21 - Daňový preplatok"
        LCDanovyPreplatok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCDanovyPreplatok.TextSize = New System.Drawing.Size(241, 13)
        LCDanovyPreplatok.TextToControlDistance = 5
        LCZamtelVyberieSumu.Control = Me.BCalcEditZamtelVyberie
        LCZamtelVyberieSumu.Location = New System.Drawing.Point(444, 360)
        LCZamtelVyberieSumu.Name = "LCZamtelVyberieSumu"
        LCZamtelVyberieSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)

        LCZamtelVyberieSumu.Size = New System.Drawing.Size(389, 24)
        LCZamtelVyberieSumu.Text = "22 - Zamestnávateľ vyberie od zamestnanca sumu"
        LCZamtelVyberieSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCZamtelVyberieSumu.TextSize = New System.Drawing.Size(241, 13)
        LCZamtelVyberieSumu.TextToControlDistance = 5
        LCZamtelVyplatiSumu.Control = Me.BCalcEditZamtelVyplati
        LCZamtelVyplatiSumu.Location = New System.Drawing.Point(444, 384)
        LCZamtelVyplatiSumu.Name = "LCZamtelVyplatiSumu"
        LCZamtelVyplatiSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamtelVyplatiSumu.Size = New System.Drawing.Size(389, 24)
        LCZamtelVyplatiSumu.Text = "22 - Zamestnávateľ vyplati zamestnancovi sumu"
        LCZamtelVyplatiSumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCZamtelVyplatiSumu.TextSize = New System.Drawing.Size(241, 13)
        LCZamtelVyplatiSumu.TextToControlDistance = 5
        LayoutControlItem16.Control = Me.BSimpleButtonPrepocitaj
        LayoutControlItem16.Location = New System.Drawing.Point(444, 418)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New System.Drawing.Size(389, 32)
        LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlItem16.TextVisible = False
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New System.Drawing.Point(0, 432)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New System.Drawing.Size(431, 18)
        EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItem2.Control = Me.BCalcEditPrijemManzelky
        BLayoutControlItem2.Location = New System.Drawing.Point(60, 168)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem2.Size = New System.Drawing.Size(235, 24)
        BLayoutControlItem2.Text = "Príjem manželky(la)"
        BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItem2.TextSize = New System.Drawing.Size(170, 20)
        BLayoutControlItem2.TextToControlDistance = 5
        LCZamPremiaNesprVypl.Control = Me.BCalcEditSumaNesprVyplZamPremie
        LCZamPremiaNesprVypl.Location = New System.Drawing.Point(444, 0)
        LCZamPremiaNesprVypl.Name = "LCZamPremiaNesprVypl"
        LCZamPremiaNesprVypl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamPremiaNesprVypl.Size = New System.Drawing.Size(389, 24)
        LCZamPremiaNesprVypl.Text = "08 - Suma zam. prémie nesprávne vyplatenej"
        LCZamPremiaNesprVypl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCZamPremiaNesprVypl.TextSize = New System.Drawing.Size(241, 13)
        LCZamPremiaNesprVypl.TextToControlDistance = 5
        BLayoutControlItem8.Control = Me.BCalcEditPocetMesManzel
        BLayoutControlItem8.Location = New System.Drawing.Point(295, 168)
        BLayoutControlItem8.Name = "BLayoutControlItem8"
        BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem8.Size = New System.Drawing.Size(136, 24)
        BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItem8.TextVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlGroup4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(859, 476)
        Me.LayoutControlGroup2.Text = "Nastavenie"
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New System.Drawing.Point(0, 145)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New System.Drawing.Size(859, 331)
        EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCRok, Me.LCZamestnanec, Me.LCZiadostRZD, Me.LCVykonanieRZD, Me.LCPracPomer, Me.CLDatumVykonanieRZD, Me.EmptySpaceItem6, BLayoutControlItem9})
        LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        LayoutControlGroup4.Size = New System.Drawing.Size(859, 145)
        LayoutControlGroup4.TextVisible = False
        LCRok.Control = Me.BTextEditRok
        LCRok.Location = New System.Drawing.Point(0, 0)
        LCRok.Name = "LCRok"
        LCRok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCRok.Size = New System.Drawing.Size(337, 24)
        LCRok.Text = "RZD za rok"
        LCRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCRok.TextSize = New System.Drawing.Size(106, 13)
        LCRok.TextToControlDistance = 5
        LCZamestnanec.Control = Me.BLookUpEditXpcZamestnanec
        LCZamestnanec.Location = New System.Drawing.Point(0, 24)
        LCZamestnanec.Name = "LCZamestnanec"
        LCZamestnanec.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamestnanec.Size = New System.Drawing.Size(833, 24)
        LCZamestnanec.Text = "Zamestnanec"
        LCZamestnanec.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCZamestnanec.TextSize = New System.Drawing.Size(106, 13)
        LCZamestnanec.TextToControlDistance = 5
        LCZiadostRZD.Control = Me.BCheckEditZiadostRZD
        LCZiadostRZD.Location = New System.Drawing.Point(0, 48)
        LCZiadostRZD.Name = "LCZiadostRZD"
        LCZiadostRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZiadostRZD.Size = New System.Drawing.Size(833, 23)
        LCZiadostRZD.TextSize = New System.Drawing.Size(0, 0)
        LCZiadostRZD.TextVisible = False
        LCVykonanieRZD.Control = Me.BCheckEditVykonaneRZD
        LCVykonanieRZD.Location = New System.Drawing.Point(0, 71)
        LCVykonanieRZD.Name = "LCVykonanieRZD"
        LCVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCVykonanieRZD.Size = New System.Drawing.Size(458, 24)
        LCVykonanieRZD.TextSize = New System.Drawing.Size(0, 0)
        LCVykonanieRZD.TextVisible = False
        LCPracPomer.Control = Me.BLookUpEditXpcPracPomer
        LCPracPomer.Location = New System.Drawing.Point(458, 95)
        LCPracPomer.Name = "LCPracPomer"
        LCPracPomer.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCPracPomer.Size = New System.Drawing.Size(375, 24)
        LCPracPomer.Text = "Vyrovnanie dane vykonať na PP"
        LCPracPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        LCPracPomer.TextSize = New System.Drawing.Size(154, 13)
        LCPracPomer.TextToControlDistance = 5
        CLDatumVykonanieRZD.Control = Me.BDateEditDatumRZD
        CLDatumVykonanieRZD.Location = New System.Drawing.Point(0, 95)
        CLDatumVykonanieRZD.Name = "CLDatumVykonanieRZD"
        CLDatumVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CLDatumVykonanieRZD.Size = New System.Drawing.Size(458, 24)
        CLDatumVykonanieRZD.Text = "Dátum vykonania RZD"
        CLDatumVykonanieRZD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CLDatumVykonanieRZD.TextSize = New System.Drawing.Size(106, 13)
        CLDatumVykonanieRZD.TextToControlDistance = 5
        EmptySpaceItem6.AllowHotTrack = False
        EmptySpaceItem6.Location = New System.Drawing.Point(337, 0)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New System.Drawing.Size(496, 24)
        EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        BLayoutControlItem9.Control = Me.BDateEditDatumDoruceniaRZD
        BLayoutControlItem9.Location = New System.Drawing.Point(458, 71)
        BLayoutControlItem9.Name = "BLayoutControlItem9"
        BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem9.Size = New System.Drawing.Size(375, 24)
        BLayoutControlItem9.Text = "Dátum doručenia RZD"
        BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItem9.TextSize = New System.Drawing.Size(154, 20)
        BLayoutControlItem9.TextToControlDistance = 5

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(884, 573)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditRZD2020"
        Me.RokVisible = True
        Me.Text = "Ročné zúčtovanie dane"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDatumDoruceniaRZD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDoruceniaRZD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladDane01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaZdravPracovnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevkySDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetMesManzel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemManzelky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKupeleRodina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanZnizenaOBonusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditBonusNaZaplUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNarokNaBonusNaUroky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanZnizODanBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKupelnaStarost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamPremiaNesprVypl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
