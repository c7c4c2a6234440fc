' Written for the build (020 g020): EditMelvavelOsoba's designer files declare its controls and no InitializeComponent;
' this creates each declared control in the plainest working form and lists the editors and panels in the form's
' layout under their names. Escape after the duplicate-birth message is swallowed by NerobEsc (SelneRix half).
Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelOsoba

    ''' <summary>Set while the duplicate-birth message is shown, so the Escape that closes it does not close the form.</summary>
    Friend NerobEsc As Boolean

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem53"}
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem50"}
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem57"}
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem58"}
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem5"}
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem52"}
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem54"}
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem4"}
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem56"}
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem55"}
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem59"}
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem60"}
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem51"}
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem6"}
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem7"}
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem8"}
        Me.BCheckEditZosnuly = New bCheckEdit() With {.Name = "BCheckEditZosnuly"}
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem62"}
        Me.BSearchLookUpEditKnazPriKrste = New bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditKnazPriKrste"}
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView8"}
        Me.LayoutControlItem63 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem63"}
        Me.BSearchLookUpEditXno1 = New bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditXno1"}
        Me.GridView10 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView10"}
        Me.LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem64"}
        Me.BLookUpEditXpcVierovyz = New bLookUpEditXpc() With {.Name = "BLookUpEditXpcVierovyz"}
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem38"}
        Me.BSearchLookUpEditXnoZamestnavatel = New bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditXnoZamestnavatel"}
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView11"}
        Me.LayoutControlItem65 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem65"}
        Me.BLookUpEditXpcLoginUzivatel = New bLookUpEditXpc() With {.Name = "BLookUpEditXpcLoginUzivatel"}
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem36"}
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem9"}
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem10"}
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl() With {.Name = "barDockControlTop"}
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox() With {.Name = "RepositoryItemComboBoxVyber"}
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl() With {.Name = "BLayoutControl2"}
        Me.UPanelGridFilePrilohy = New uPanelGridFileEcoSun() With {.Name = "UPanelGridFilePrilohy"}
        Me.BLookUpEditHospodarskeStredisko = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditHospodarskeStredisko"}
        Me.UPanelGridAdresaZamestnanca = New uPanelGridAdresa() With {.Name = "UPanelGridAdresaZamestnanca"}
        Me.BLookUpEditTitulZa = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditTitulZa"}
        Me.BLookUpEditRodinnyStav = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditRodinnyStav"}
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumNarodenia"}
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditRodneCislo"}
        Me.BTextEditRodnePriezvisko = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditRodnePriezvisko"}
        Me.BTextEditObcianskyPreukaz = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditObcianskyPreukaz"}
        Me.BLookUpEditTitul = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditTitul"}
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditPriezvisko"}
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditMeno"}
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem11"}
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem6"}
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup2"}
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup() With {.Name = "TabbedControlGroup1"}
        Me.lcAdresy = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "lcAdresy"}
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem13"}
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem() With {.Name = "SplitterItem1"}
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup() With {.Name = "TabbedControlGroup2"}
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup6"}
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem8"}
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem1"}
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem2"}
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem3"}
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem4"}
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem7"}
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem10"}
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem9"}
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem5"}
        Me.BLookUpEditStatnaPrislusnost = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditStatnaPrislusnost"}
        Me.BLookUpEditNarodnost = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditNarodnost"}
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem20"}
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem21"}
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup7"}
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem3"}
        Me.BLookUpEditXnoMail = New ObneDor.Fw.Win.bLookUpEditXno() With {.Name = "BLookUpEditXnoMail"}
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem28"}
        Me.BEnumGridLookUpEditPohlavie = New ObneDor.Fw.Win.bImageComboBoxEdit() With {.Name = "BEnumGridLookUpEditPohlavie"}
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem37"}
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup4"}
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem17"}
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup5"}
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel() With {.Name = "RtFpanelPoznamka"}
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem18"}
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup3"}
        Me.UPanelCisla = New ObneDor.Fw.Win.uPanelGrid() With {.Name = "UPanelCisla"}
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem14"}
        Me.BTextEditFunkcia = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditFunkcia"}
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem15"}
        Me.BLookUpFunkcia = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpFunkcia"}
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem16"}
        Me.BLookUpEditXnoTelefon = New ObneDor.Fw.Win.bLookUpEditXno() With {.Name = "BLookUpEditXnoTelefon"}
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem22"}
        Me.BLookUpEditXnoMobil = New ObneDor.Fw.Win.bLookUpEditXno() With {.Name = "BLookUpEditXnoMobil"}
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem23"}
        Me.BLookUpEditXnoAdresa = New ObneDor.Fw.Win.bLookUpEditXno() With {.Name = "BLookUpEditXnoAdresa"}
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem24"}
        Me.BLookUpEditXnoPrechPobyt = New ObneDor.Fw.Win.bLookUpEditXno() With {.Name = "BLookUpEditXnoPrechPobyt"}
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem25"}
        Me.BLookUpKategoria1 = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpKategoria1"}
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem26"}
        Me.BLookUpKategoria2 = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpKategoria2"}
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem27"}
        Me.BLookUpKategoria3 = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpKategoria3"}
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem29"}
        Me.BLookUpStav = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpStav"}
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem30"}
        Me.BLookUpDolezitost = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpDolezitost"}
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem31"}
        Me.BLookUpZdroj = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpZdroj"}
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem32"}
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem1"}
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup8"}
        Me.BSearchLookUpEditXnoMatka = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditXnoMatka"}
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView1"}
        Me.BSearchLookUpEditXnoOtec = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditXnoOtec"}
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView5"}
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem19"}
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem33"}
        Me.BSearchLookUpEditXnoManzel_k = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditXnoManzel_k"}
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView2"}
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem34"}
        Me.BSearchLookUpZamestnanie = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BSearchLookUpZamestnanie"}
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView3"}
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem35"}
        Me.BLookUpEditXpcPovodVierovyz = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditXpcPovodVierovyz"}
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem39"}
        Me.UPanelGridDeti = New uPanelGridMelvavelDeti() With {.Name = "UPanelGridDeti"}
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup9"}
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem40"}
        Me.BLookUpEditXpcCirkZbor = New ObneDor.Fw.Win.bLookUpEditXpc() With {.Name = "BLookUpEditXpcCirkZbor"}
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem12"}
        Me.BGridLookUpEditMiestoNarodenia = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BGridLookUpEditMiestoNarodenia"}
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView4"}
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem41"}
        Me.BCheckEditClen = New ObneDor.Fw.Win.bCheckEdit() With {.Name = "BCheckEditClen"}
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem42"}
        Me.BCheckEditOtecNeznamy = New ObneDor.Fw.Win.bCheckEdit() With {.Name = "BCheckEditOtecNeznamy"}
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem43"}
        Me.BCheckEditMatkaNeznama = New ObneDor.Fw.Win.bCheckEdit() With {.Name = "BCheckEditMatkaNeznama"}
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem44"}
        Me.BTextEditEvidCislo = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditEvidCislo"}
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem45"}
        Me.BDateEditDatumZavedenia = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumZavedenia"}
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem46"}
        Me.BEnumGridLookUpEditKnazNe = New ObneDor.Fw.Win.bImageComboBoxEdit() With {.Name = "BEnumGridLookUpEditKnazNe"}
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem47"}
        Me.BTextEditMeno2 = New ObneDor.Fw.Win.bTextEdit() With {.Name = "BTextEditMeno2"}
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem48"}
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup10"}
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem() With {.Name = "EmptySpaceItem2"}
        Me.BDateEditDatumKrstu = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumKrstu"}
        Me.BDateEditDatumKonfirm = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumKonfirm"}
        Me.BDateEditDatumUmrtia = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumUmrtia"}
        Me.BDateEditDatumPohrebu = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumPohrebu"}
        Me.BDateEditDatumPrihlasenia = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumPrihlasenia"}
        Me.BDateEditDatumOdhlasenia = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumOdhlasenia"}
        Me.BDateEditDatumVystupenia = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumVystupenia"}
        Me.BDateEditDatumVstupenia = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditDatumVstupenia"}
        Me.BSearchLookUpEditMiestoKonfirm = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditMiestoKonfirm"}
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView9"}
        Me.BSearchLookUpEditMestoKrstu = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditMestoKrstu"}
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView6"}
        Me.BSearchLookUpEditMiestoPohreu = New ObneDor.Fw.Win.bSearchLookUpEditXno() With {.Name = "BSearchLookUpEditMiestoPohreu"}
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView() With {.Name = "GridView7"}
        Me.BDateEditSobasu = New ObneDor.Fw.Win.bDateEdit() With {.Name = "BDateEditSobasu"}
        Me.BEnumGridLookUpEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit() With {.Name = "BEnumGridLookUpEditStav"}
        Me.LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem61"}
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup() With {.Name = "LayoutControlGroup11"}
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem() With {.Name = "LayoutControlItem49"}
        For Each lPrvok As Control In New Control() {
                Me.BCheckEditZosnuly, Me.BSearchLookUpEditKnazPriKrste, Me.BSearchLookUpEditXno1, Me.BLookUpEditXpcVierovyz, Me.BSearchLookUpEditXnoZamestnavatel, Me.BLookUpEditXpcLoginUzivatel,
                Me.UPanelGridFilePrilohy, Me.BLookUpEditHospodarskeStredisko, Me.UPanelGridAdresaZamestnanca, Me.BLookUpEditTitulZa, Me.BLookUpEditRodinnyStav, Me.BDateEditDatumNarodenia,
                Me.BTextEditRodneCislo, Me.BTextEditRodnePriezvisko, Me.BTextEditObcianskyPreukaz, Me.BLookUpEditTitul, Me.BTextEditPriezvisko, Me.BTextEditMeno,
                Me.BLookUpEditStatnaPrislusnost, Me.BLookUpEditNarodnost, Me.BLookUpEditXnoMail, Me.BEnumGridLookUpEditPohlavie, Me.RtFpanelPoznamka, Me.UPanelCisla,
                Me.BTextEditFunkcia, Me.BLookUpFunkcia, Me.BLookUpEditXnoTelefon, Me.BLookUpEditXnoMobil, Me.BLookUpEditXnoAdresa, Me.BLookUpEditXnoPrechPobyt,
                Me.BLookUpKategoria1, Me.BLookUpKategoria2, Me.BLookUpKategoria3, Me.BLookUpStav, Me.BLookUpDolezitost, Me.BLookUpZdroj,
                Me.BSearchLookUpEditXnoMatka, Me.BSearchLookUpEditXnoOtec, Me.BSearchLookUpEditXnoManzel_k, Me.BSearchLookUpZamestnanie, Me.BLookUpEditXpcPovodVierovyz, Me.UPanelGridDeti,
                Me.BLookUpEditXpcCirkZbor, Me.BGridLookUpEditMiestoNarodenia, Me.BCheckEditClen, Me.BCheckEditOtecNeznamy, Me.BCheckEditMatkaNeznama, Me.BTextEditEvidCislo,
                Me.BDateEditDatumZavedenia, Me.BEnumGridLookUpEditKnazNe, Me.BTextEditMeno2, Me.BDateEditDatumKrstu, Me.BDateEditDatumKonfirm, Me.BDateEditDatumUmrtia,
                Me.BDateEditDatumPohrebu, Me.BDateEditDatumPrihlasenia, Me.BDateEditDatumOdhlasenia, Me.BDateEditDatumVystupenia, Me.BDateEditDatumVstupenia, Me.BSearchLookUpEditMiestoKonfirm,
                Me.BSearchLookUpEditMestoKrstu, Me.BSearchLookUpEditMiestoPohreu, Me.BDateEditSobasu, Me.BEnumGridLookUpEditStav}
            Me.BLayoutControl2.Controls.Add(lPrvok)
            Dim lPolozka As New DevExpress.XtraLayout.LayoutControlItem(Me.BLayoutControl2, lPrvok) With {.Text = lPrvok.Name}
        Next
        Me.BLayoutControl2.Dock = DockStyle.Fill
        Me.Controls.Add(Me.BLayoutControl2)
        Me.Name = "EditMelvavelOsoba"
    End Sub

End Class
End Namespace
