Namespace EcoSun.Win.Pam
Partial Class EditKmen
    Inherits ObneDor.Fw.Win._frmEditDetail


    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKmen))
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(23, 30)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(670, 90)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(24, 30)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(834, 90)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(42, 30)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(380, 30)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 210)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BDateEditDatUplZmenyZdravStavu
        Me.LayoutControlItem43.Location = New System.Drawing.Point(390, 120)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(280, 30)
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(212, 13)
        Me.LayoutControlItem43.TextToControlDistance = 5
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BDateEditDatVrateniaOdvodovBPD
        Me.LayoutControlItem45.Location = New System.Drawing.Point(670, 120)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(206, 30)
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(141, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.UPanelEditLabel1
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(394, 34)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(884, 34)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BLookUpEditXnoHlBanUcet
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(563, 60)
        Me.LayoutControlItem35.Name = "LayoutControlItem30"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(243, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(64, 13)
        '
        'EditKmen
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl2)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LabelDisplayColumn = "CeleMeno"
        Me.LabelDisplayImage = My.Resources.Resources.user
        Me.Name = "EditKmen"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl2, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl2.ResumeLayout(False)
        CType(Me.BDateEditDatVrateniaOdvodovBPD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatVrateniaOdvodovBPD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDochodkovyVek.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDochodkovyVek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUplZmenyZdravStavu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUplZmenyZdravStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZdravStavOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZdravStavOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHospodarskeStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOdborovyZvaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditSocialnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZdravotnaPoistovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditZdravotnyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPohlavie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHlBanUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDochodcaZrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditZaciatokSporeniaSOLLATRA.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditZaciatokSporeniaSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDniPredNastupom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokyPredNastupom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStatutar50Percent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKodOdboduVzdelania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKodSkoly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokUkonceniaVzdelania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNajvyssieVzdelanieTR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHesloPaska.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCisloZPCudzi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStatnaPrislusnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNarodnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPreukaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditMiestoNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditRodinnyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodnePriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObcianskyPreukaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTitul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPracovnePomery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPostovaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMiestoNarodenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
