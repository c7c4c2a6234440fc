Namespace SelneRix.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditLicenciaOrganizacia
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditLicenciaOrganizacia))
		Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.SButtonZiadost = New DevExpress.XtraEditors.SimpleButton()
		Me.BCheckEditNovaZiadost = New ObneDor.Fw.Win.bCheckEdit()
		Me.SButtonNovyKluc = New DevExpress.XtraEditors.SimpleButton()
		Me.BCheckEditPouzOnlineAktiv = New ObneDor.Fw.Win.bCheckEdit()
		Me.SimpleButtonPlatnaAktivacia = New DevExpress.XtraEditors.SimpleButton()
		Me.BTextEditOrgNazov = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditDatabaza = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditServer = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditIco = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BCheckEditNovaZiadost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditPouzOnlineAktiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditOrgNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditDatabaza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditIco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UcStyriEditTlacitka1
		'
		resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
		Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
		'
		'BarHlavny
		'
		Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
		Me.BarHlavny.OptionsBar.DisableCustomization = True
		Me.BarHlavny.OptionsBar.DrawDragBorder = False
		Me.BarHlavny.OptionsBar.UseWholeRow = True
		'
		'barDockControlTop
		'
		Me.barDockControlTop.CausesValidation = False
		resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.SButtonZiadost)
		Me.BLayoutControl1.Controls.Add(Me.BCheckEditNovaZiadost)
		Me.BLayoutControl1.Controls.Add(Me.SButtonNovyKluc)
		Me.BLayoutControl1.Controls.Add(Me.BCheckEditPouzOnlineAktiv)
		Me.BLayoutControl1.Controls.Add(Me.SimpleButtonPlatnaAktivacia)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditOrgNazov)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditDatabaza)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditServer)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditIco)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1086, 264, 250, 350)
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		'
		'SButtonZiadost
		'
		resources.ApplyResources(Me.SButtonZiadost, "SButtonZiadost")
		Me.SButtonZiadost.Name = "SButtonZiadost"
		Me.SButtonZiadost.StyleController = Me.BLayoutControl1
		'
		'BCheckEditNovaZiadost
		'
		Me.BCheckEditNovaZiadost.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditNovaZiadost, "BCheckEditNovaZiadost")
		Me.BCheckEditNovaZiadost.MenuManager = Me.BarManagerEdit
		Me.BCheckEditNovaZiadost.Name = "BCheckEditNovaZiadost"
		Me.BCheckEditNovaZiadost.Properties.Caption = resources.GetString("BCheckEditNovaZiadost.Properties.Caption")
		Me.BCheckEditNovaZiadost.Properties.ReadOnly = True
		Me.BCheckEditNovaZiadost.StyleController = Me.BLayoutControl1
		'
		'SButtonNovyKluc
		'
		resources.ApplyResources(Me.SButtonNovyKluc, "SButtonNovyKluc")
		Me.SButtonNovyKluc.Name = "SButtonNovyKluc"
		Me.SButtonNovyKluc.StyleController = Me.BLayoutControl1
		'
		'BCheckEditPouzOnlineAktiv
		'
		Me.BCheckEditPouzOnlineAktiv.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCheckEditPouzOnlineAktiv, "BCheckEditPouzOnlineAktiv")
		Me.BCheckEditPouzOnlineAktiv.MenuManager = Me.BarManagerEdit
		Me.BCheckEditPouzOnlineAktiv.Name = "BCheckEditPouzOnlineAktiv"
		Me.BCheckEditPouzOnlineAktiv.Properties.Caption = resources.GetString("BCheckEditPouzOnlineAktiv.Properties.Caption")
		Me.BCheckEditPouzOnlineAktiv.StyleController = Me.BLayoutControl1
		'
		'SimpleButtonPlatnaAktivacia
		'
		resources.ApplyResources(Me.SimpleButtonPlatnaAktivacia, "SimpleButtonPlatnaAktivacia")
		Me.SimpleButtonPlatnaAktivacia.Name = "SimpleButtonPlatnaAktivacia"
		Me.SimpleButtonPlatnaAktivacia.StyleController = Me.BLayoutControl1
		'
		'BTextEditOrgNazov
		'
		resources.ApplyResources(Me.BTextEditOrgNazov, "BTextEditOrgNazov")
		Me.BTextEditOrgNazov.EnterMoveNextControl = True
		Me.BTextEditOrgNazov.HodnotaAutomatickyPamatat = False
		Me.BTextEditOrgNazov.MenuManager = Me.BarManagerEdit
		Me.BTextEditOrgNazov.Name = "BTextEditOrgNazov"
		Me.BTextEditOrgNazov.NoUpAndDown = True
		Me.BTextEditOrgNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOrgNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BTextEditOrgNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditOrgNazov.StyleController = Me.BLayoutControl1
		'
		'BTextEditDatabaza
		'
		resources.ApplyResources(Me.BTextEditDatabaza, "BTextEditDatabaza")
		Me.BTextEditDatabaza.EnterMoveNextControl = True
		Me.BTextEditDatabaza.HodnotaAutomatickyPamatat = False
		Me.BTextEditDatabaza.MenuManager = Me.BarManagerEdit
		Me.BTextEditDatabaza.Name = "BTextEditDatabaza"
		Me.BTextEditDatabaza.NoUpAndDown = True
		Me.BTextEditDatabaza.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatabaza.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BTextEditDatabaza.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditDatabaza.StyleController = Me.BLayoutControl1
		'
		'BTextEditServer
		'
		resources.ApplyResources(Me.BTextEditServer, "BTextEditServer")
		Me.BTextEditServer.EnterMoveNextControl = True
		Me.BTextEditServer.HodnotaAutomatickyPamatat = False
		Me.BTextEditServer.MenuManager = Me.BarManagerEdit
		Me.BTextEditServer.Name = "BTextEditServer"
		Me.BTextEditServer.NoUpAndDown = True
		Me.BTextEditServer.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditServer.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BTextEditServer.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditServer.StyleController = Me.BLayoutControl1
		'
		'BTextEditIco
		'
		resources.ApplyResources(Me.BTextEditIco, "BTextEditIco")
		Me.BTextEditIco.EnterMoveNextControl = True
		Me.BTextEditIco.HodnotaAutomatickyPamatat = False
		Me.BTextEditIco.Name = "BTextEditIco"
		Me.BTextEditIco.NoUpAndDown = True
		Me.BTextEditIco.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIco.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BTextEditIco.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditIco.StyleController = Me.BLayoutControl1
		'
		'BTextEditPoznamka
		'
		Me.BTextEditPoznamka.EnterMoveNextControl = True
		Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
		Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
		Me.BTextEditPoznamka.NoUpAndDown = True
		Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
		'
		'LayoutControlGroup1
		'
		resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem1, Me.LayoutControlItem10, Me.LayoutControlItem4, Me.LayoutControlItem11})
		Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(432, 197)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.BTextEditDatabaza
		resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Size = New System.Drawing.Size(177, 30)
		Me.LayoutControlItem2.TextSize = New System.Drawing.Size(48, 13)
		'
		'LayoutControlItem3
		'
		Me.LayoutControlItem3.Control = Me.BTextEditOrgNazov
		resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
		Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem3.Name = "LayoutControlItem3"
		Me.LayoutControlItem3.Size = New System.Drawing.Size(177, 30)
		Me.LayoutControlItem3.TextSize = New System.Drawing.Size(48, 13)
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.BTextEditServer
		resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
		Me.LayoutControlItem1.Location = New System.Drawing.Point(177, 30)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(255, 30)
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(48, 13)
		'
		'LayoutControlItem6
		'
		Me.LayoutControlItem6.Control = Me.BTextEditIco
		resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
		Me.LayoutControlItem6.Location = New System.Drawing.Point(177, 0)
		Me.LayoutControlItem6.Name = "LayoutControlItem6"
		Me.LayoutControlItem6.Size = New System.Drawing.Size(255, 30)
		Me.LayoutControlItem6.TextSize = New System.Drawing.Size(48, 13)
		'
		'LayoutControlItem7
		'
		Me.LayoutControlItem7.Control = Me.BTextEditPoznamka
		resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
		Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
		Me.LayoutControlItem7.Name = "LayoutControlItem7"
		Me.LayoutControlItem7.Size = New System.Drawing.Size(432, 30)
		Me.LayoutControlItem7.TextSize = New System.Drawing.Size(48, 13)
		'
		'LayoutControlItem8
		'
		Me.LayoutControlItem8.Control = Me.BCheckEditPouzOnlineAktiv
		Me.LayoutControlItem8.Location = New System.Drawing.Point(216, 90)
		Me.LayoutControlItem8.Name = "LayoutControlItem8"
		Me.LayoutControlItem8.Size = New System.Drawing.Size(216, 32)
		Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem8.TextVisible = False
		'
		'LayoutControlItem9
		'
		Me.LayoutControlItem9.Control = Me.SButtonNovyKluc
		Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 165)
		Me.LayoutControlItem9.Name = "LayoutControlItem9"
		Me.LayoutControlItem9.Size = New System.Drawing.Size(432, 32)
		Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem9.TextVisible = False
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 154)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(432, 11)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'LayoutControlItem10
		'
		Me.LayoutControlItem10.Control = Me.BCheckEditNovaZiadost
		Me.LayoutControlItem10.Location = New System.Drawing.Point(216, 122)
		Me.LayoutControlItem10.Name = "LayoutControlItem10"
		Me.LayoutControlItem10.Size = New System.Drawing.Size(216, 32)
		Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem10.TextVisible = False
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.SimpleButtonPlatnaAktivacia
		Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
		Me.LayoutControlItem4.Name = "LayoutControlItem4"
		Me.LayoutControlItem4.Size = New System.Drawing.Size(216, 32)
		Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem4.TextVisible = False
		'
		'LayoutControlItem11
		'
		Me.LayoutControlItem11.Control = Me.SButtonZiadost
		Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 122)
		Me.LayoutControlItem11.Name = "LayoutControlItem11"
		Me.LayoutControlItem11.Size = New System.Drawing.Size(216, 32)
		Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem11.TextVisible = False
		'
		'EditLicenciaOrganizacia
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "EditLicenciaOrganizacia"
		Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
		Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BCheckEditNovaZiadost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditPouzOnlineAktiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditOrgNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditDatabaza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditIco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
	Friend WithEvents BTextEditServer As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
	Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
	Friend WithEvents BTextEditDatabaza As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditOrgNazov As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
	Friend WithEvents SimpleButtonPlatnaAktivacia As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditIco As Fw.Win.bTextEdit
	Friend WithEvents BTextEditPoznamka As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
	Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditPouzOnlineAktiv As Fw.Win.bCheckEdit
	Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
	Friend WithEvents SButtonNovyKluc As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
	Friend WithEvents BCheckEditNovaZiadost As Fw.Win.bCheckEdit
	Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
	Friend WithEvents SButtonZiadost As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem

End Class
End Namespace
