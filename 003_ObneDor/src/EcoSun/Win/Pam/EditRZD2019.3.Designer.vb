Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout


Namespace EcoSun.Win.Pam
Partial Class EditRZD2019
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'LCNedoplatokDane
        '
        LCNedoplatokDane.Location = New Point(417, 264)
        LCNedoplatokDane.Name = "LCNedoplatokDane"
        LCNedoplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCNedoplatokDane.Size = New Size(416, 24)
        LCNedoplatokDane.Text = "19 - Nedoplatok dane"
        LCNedoplatokDane.TextAlignMode = TextAlignModeItem.CustomSize
        LCNedoplatokDane.TextSize = New Size(241, 13)
        LCNedoplatokDane.TextToControlDistance = 5
        '
        'LCPreplatokDane
        '
        LCPreplatokDane.Control = BCalcEditPreplatokDane
        LCPreplatokDane.Location = New Point(417, 288)
        LCPreplatokDane.Name = "LCPreplatokDane"
        LCPreplatokDane.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCPreplatokDane.Size = New Size(416, 24)
        LCPreplatokDane.Text = "20 - Preplatok dane"
        LCPreplatokDane.TextAlignMode = TextAlignModeItem.CustomSize
        LCPreplatokDane.TextSize = New Size(241, 13)
        LCPreplatokDane.TextToControlDistance = 5
        '
        'LCDanNaUhradu
        '
        LCDanNaUhradu.Control = BCalcEditDanNaUhradu
        LCDanNaUhradu.Location = New Point(417, 312)
        LCDanNaUhradu.Name = "LCDanNaUhradu"
        LCDanNaUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDanNaUhradu.Size = New Size(416, 24)
        LCDanNaUhradu.Text = "21 - Daň na úhradu"
        LCDanNaUhradu.TextAlignMode = TextAlignModeItem.CustomSize
        LCDanNaUhradu.TextSize = New Size(241, 13)
        LCDanNaUhradu.TextToControlDistance = 5
        '
        'LCDanovyPreplatok
        '
        LCDanovyPreplatok.Control = BCalcEditDanovyPreplatok
        LCDanovyPreplatok.Location = New Point(417, 336)
        LCDanovyPreplatok.Name = "LCDanovyPreplatok"
        LCDanovyPreplatok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCDanovyPreplatok.Size = New Size(416, 24)
        LCDanovyPreplatok.Text = "21 - Daňový preplatok"
        LCDanovyPreplatok.TextAlignMode = TextAlignModeItem.CustomSize
        LCDanovyPreplatok.TextSize = New Size(241, 13)
        LCDanovyPreplatok.TextToControlDistance = 5
        '
        'LCZamtelVyberieSumu
        '
        LCZamtelVyberieSumu.Control = BCalcEditZamtelVyberie
        LCZamtelVyberieSumu.Location = New Point(417, 360)
        LCZamtelVyberieSumu.Name = "LCZamtelVyberieSumu"
        LCZamtelVyberieSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamtelVyberieSumu.Size = New Size(416, 24)
        LCZamtelVyberieSumu.Text = "22 - Zamestnávateľ vyberie od zamestnanca sumu"
        LCZamtelVyberieSumu.TextAlignMode = TextAlignModeItem.CustomSize
        LCZamtelVyberieSumu.TextSize = New Size(241, 13)
        LCZamtelVyberieSumu.TextToControlDistance = 5
        '
        'LCZamtelVyplatiSumu
        '
        LCZamtelVyplatiSumu.Control = BCalcEditZamtelVyplati
        LCZamtelVyplatiSumu.Location = New Point(417, 384)
        LCZamtelVyplatiSumu.Name = "LCZamtelVyplatiSumu"
        LCZamtelVyplatiSumu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamtelVyplatiSumu.Size = New Size(416, 24)
        LCZamtelVyplatiSumu.Text = "22 - Zamestnávateľ vyplati zamestnancovi sumu"
        LCZamtelVyplatiSumu.TextAlignMode = TextAlignModeItem.CustomSize
        LCZamtelVyplatiSumu.TextSize = New Size(241, 13)
        LCZamtelVyplatiSumu.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        LayoutControlItem16.Control = BSimpleButtonPrepocitaj
        LayoutControlItem16.Location = New Point(417, 418)
        LayoutControlItem16.Name = "LayoutControlItem16"
        LayoutControlItem16.Size = New Size(416, 32)
        LayoutControlItem16.TextSize = New Size(0, 0)
        LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem3
        '
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(0, 432)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(404, 18)
        EmptySpaceItem3.TextSize = New Size(0, 0)
        '
        'BLayoutControlItem2
        '
        BLayoutControlItem2.Control = BCalcEditPrijemManzelky
        BLayoutControlItem2.Location = New Point(60, 168)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem2.Size = New Size(284, 24)
        BLayoutControlItem2.Text = "Príjem manželky(la)"
        BLayoutControlItem2.TextAlignMode = TextAlignModeItem.CustomSize
        BLayoutControlItem2.TextSize = New Size(170, 20)
        BLayoutControlItem2.TextToControlDistance = 5
        '
        'LCZamPremiaNesprVypl
        '
        LCZamPremiaNesprVypl.Control = BCalcEditSumaNesprVyplZamPremie
        LCZamPremiaNesprVypl.Location = New Point(417, 0)
        LCZamPremiaNesprVypl.Name = "LCZamPremiaNesprVypl"
        LCZamPremiaNesprVypl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamPremiaNesprVypl.Size = New Size(416, 24)
        LCZamPremiaNesprVypl.Text = "08 - Suma zam. prémie nesprávne vyplatenej"
        LCZamPremiaNesprVypl.TextAlignMode = TextAlignModeItem.CustomSize
        LCZamPremiaNesprVypl.TextSize = New Size(241, 13)
        LCZamPremiaNesprVypl.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        BLayoutControlItem8.Control = BCalcEditPocetMesManzel
        BLayoutControlItem8.Location = New Point(344, 168)
        BLayoutControlItem8.Name = "BLayoutControlItem8"
        BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        BLayoutControlItem8.Size = New Size(60, 24)
        BLayoutControlItem8.TextSize = New Size(0, 0)
        BLayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup2
        '
        LayoutControlGroup2.Items.AddRange(New BaseLayoutItem() {EmptySpaceItem1, LayoutControlGroup4})
        LayoutControlGroup2.Location = New Point(0, 0)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup2.Size = New Size(859, 476)
        LayoutControlGroup2.Text = "Nastavenie"
        '
        'EmptySpaceItem1
        '
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(0, 144)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(859, 332)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        '
        'LayoutControlGroup4
        '
        LayoutControlGroup4.Items.AddRange(New BaseLayoutItem() {LCRok, LCZamestnanec, LCZiadostRZD, LCVykonanieRZD, LCPracPomer, CLDatumVykonanieRZD, EmptySpaceItem6})
        LayoutControlGroup4.Location = New Point(0, 0)
        LayoutControlGroup4.Name = "LayoutControlGroup4"
        LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        LayoutControlGroup4.Size = New Size(859, 144)
        LayoutControlGroup4.TextVisible = False
        '
        'LCRok
        '
        LCRok.Control = BTextEditRok
        LCRok.Location = New Point(0, 0)
        LCRok.Name = "LCRok"
        LCRok.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCRok.Size = New Size(337, 24)
        LCRok.Text = "RZD za rok"
        LCRok.TextAlignMode = TextAlignModeItem.CustomSize
        LCRok.TextSize = New Size(106, 13)
        LCRok.TextToControlDistance = 5
        '
        'LCZamestnanec
        '
        LCZamestnanec.Control = BLookUpEditXpcZamestnanec
        LCZamestnanec.Location = New Point(0, 24)
        LCZamestnanec.Name = "LCZamestnanec"
        LCZamestnanec.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZamestnanec.Size = New Size(833, 24)
        LCZamestnanec.Text = "Zamestnanec"
        LCZamestnanec.TextAlignMode = TextAlignModeItem.CustomSize
        LCZamestnanec.TextSize = New Size(106, 13)
        LCZamestnanec.TextToControlDistance = 5
        '
        'LCZiadostRZD
        '
        LCZiadostRZD.Control = BCheckEditZiadostRZD
        LCZiadostRZD.Location = New Point(0, 48)
        LCZiadostRZD.Name = "LCZiadostRZD"
        LCZiadostRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCZiadostRZD.Size = New Size(833, 23)
        LCZiadostRZD.TextSize = New Size(0, 0)
        LCZiadostRZD.TextVisible = False
        '
        'LCVykonanieRZD
        '
        LCVykonanieRZD.Control = BCheckEditVykonaneRZD
        LCVykonanieRZD.Location = New Point(0, 71)
        LCVykonanieRZD.Name = "LCVykonanieRZD"
        LCVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCVykonanieRZD.Size = New Size(833, 23)
        LCVykonanieRZD.TextSize = New Size(0, 0)
        LCVykonanieRZD.TextVisible = False
        '
        'LCPracPomer
        '
        LCPracPomer.Control = BLookUpEditXpcPracPomer
        LCPracPomer.Location = New Point(458, 94)
        LCPracPomer.Name = "LCPracPomer"
        LCPracPomer.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        LCPracPomer.Size = New Size(375, 24)
        LCPracPomer.Text = "Vyrovnanie dane vykonať na PP"
        LCPracPomer.TextAlignMode = TextAlignModeItem.AutoSize
        LCPracPomer.TextSize = New Size(154, 13)
        LCPracPomer.TextToControlDistance = 5
        '
        'CLDatumVykonanieRZD
        '
        CLDatumVykonanieRZD.Control = BDateEditDatumRZD
        CLDatumVykonanieRZD.Location = New Point(0, 94)
        CLDatumVykonanieRZD.Name = "CLDatumVykonanieRZD"
        CLDatumVykonanieRZD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CLDatumVykonanieRZD.Size = New Size(458, 24)
        CLDatumVykonanieRZD.Text = "Dátum vykonania RZD"
        CLDatumVykonanieRZD.TextAlignMode = TextAlignModeItem.CustomSize
        CLDatumVykonanieRZD.TextSize = New Size(106, 13)
        CLDatumVykonanieRZD.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        EmptySpaceItem6.AllowHotTrack = False
        EmptySpaceItem6.Location = New Point(337, 0)
        EmptySpaceItem6.Name = "EmptySpaceItem6"
        EmptySpaceItem6.Size = New Size(496, 24)
        EmptySpaceItem6.TextSize = New Size(0, 0)
        '
        'EditRZD2019
        '
        AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        ClientSize = New Size(884, 573)
        Controls.Add(BLayoutControl1)
        Name = "EditRZD2019"
        RokVisible = True
        Text = "Ročné zúčtovanie dane"
        Controls.SetChildIndex(UcStyriEditTlacitka1, 0)
        Controls.SetChildIndex(BLayoutControl1, 0)
        CType(BarManagerEdit, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BCalcEditPocetMesManzel.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPrijemManzelky.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditKupeleRodina.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanZnizenaOBonusy.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditBonusNaZaplUroky.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNarokNaBonusNaUroky.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanZnizODanBonus.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditKupelnaStarost.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditUzamkniNCZD.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditXpcPracPomer.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumRZD.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumRZD.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditVykonaneRZD.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditZiadostRZD.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZamtelVyplati.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZamtelVyberie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanovyPreplatok.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDanNaUhradu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPreplatokDane.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNedoplatokDane.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUhrnPreddavkov.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBNaVybratie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBNaVyplZnizODan.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBNaVyplatenie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDBVyplateny.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNarokNaDB.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSumaNesprVyplZamPremie.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZamestnaneckaPremia.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPocetMesPreZamPremiu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZDNaZamesPremiu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZnizenieSpolu.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZakladDane01.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSumaZdravPracovnika.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditDan.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZdanitelneMzda.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPrispevkyDDS.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPrispevkySDS.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNaManzelku.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditNaDanovnika.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZakladDane.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZdravotne.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSocialne.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPoistne.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUhrnDohody.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditUhrnPrijmov.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditXpcZamestnanec.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditRok.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZakladDane01, ComponentModel.ISupportInitialize).EndInit()
        CType(LCSumaZdravotnik, ComponentModel.ISupportInitialize).EndInit()
        CType(LCSDS, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup5, ComponentModel.ISupportInitialize).EndInit()
        CType(LCUhrnPrijmov, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZTohoDohody, ComponentModel.ISupportInitialize).EndInit()
        CType(LCUhrnPoistneho, ComponentModel.ISupportInitialize).EndInit()
        CType(LCSocialne, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZdravotne, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZakladDane03, ComponentModel.ISupportInitialize).EndInit()
        CType(LCNaDanovnika, ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LCNaManzelku, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDDS, ComponentModel.ISupportInitialize).EndInit()
        CType(LCNezdanitelneSpolu, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZdanitelnaMzda, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDan, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZDNaZamPremiu, ComponentModel.ISupportInitialize).EndInit()
        CType(LCPocMesZamPremia, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamestnaneckaPremia, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LCNarokNaDB, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBVyplateny, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBNaVyplatenie, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBNaVyplatenieZnizODan, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDBNaVybratie, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem5, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(LCUhrnPreddavkov, ComponentModel.ISupportInitialize).EndInit()
        CType(LCNedoplatokDane, ComponentModel.ISupportInitialize).EndInit()
        CType(LCPreplatokDane, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDanNaUhradu, ComponentModel.ISupportInitialize).EndInit()
        CType(LCDanovyPreplatok, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamtelVyberieSumu, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamtelVyplatiSumu, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem16, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamPremiaNesprVypl, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup4, ComponentModel.ISupportInitialize).EndInit()
        CType(LCRok, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZamestnanec, ComponentModel.ISupportInitialize).EndInit()
        CType(LCZiadostRZD, ComponentModel.ISupportInitialize).EndInit()
        CType(LCVykonanieRZD, ComponentModel.ISupportInitialize).EndInit()
        CType(LCPracPomer, ComponentModel.ISupportInitialize).EndInit()
        CType(CLDatumVykonanieRZD, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, ComponentModel.ISupportInitialize).EndInit()
        CType(BehaviorManager1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
End Namespace
