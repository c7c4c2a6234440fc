Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPuUctovnyPredpis
    Inherits EcoSun.Win.TlacakEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakPuUctovnyPredpis))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SposobVyberuZaznamov = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.LayoutZaznamyPreTlac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckOrganizaciaVPoznamke = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutOrganizaciaVPoznamke = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZaznamyPreTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckOrganizaciaVPoznamke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizaciaVPoznamke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.CheckOrganizaciaVPoznamke)
        Me.BLayoutControl1.Controls.Add(Me.SposobVyberuZaznamov)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutZaznamyPreTlac, Me.LayoutOrganizaciaVPoznamke})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 99)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 284)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SposobVyberuZaznamov
        '
        Me.SposobVyberuZaznamov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.SposobVyberuZaznamov, "SposobVyberuZaznamov")
        Me.SposobVyberuZaznamov.Name = "SposobVyberuZaznamov"
        Me.SposobVyberuZaznamov.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SposobVyberuZaznamov.Properties.Appearance.Options.UseBackColor = True
        Me.SposobVyberuZaznamov.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SposobVyberuZaznamov.Properties.Columns = 2
        Me.SposobVyberuZaznamov.StyleController = Me.BLayoutControl1
        '
        'LayoutZaznamyPreTlac
        '
        Me.LayoutZaznamyPreTlac.Control = Me.SposobVyberuZaznamov
        Me.LayoutZaznamyPreTlac.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZaznamyPreTlac.Name = "LayoutZaznamyPreTlac"
        Me.LayoutZaznamyPreTlac.Size = New System.Drawing.Size(601, 70)
        resources.ApplyResources(Me.LayoutZaznamyPreTlac, "LayoutZaznamyPreTlac")
        Me.LayoutZaznamyPreTlac.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZaznamyPreTlac.TextVisible = False
        '
        'CheckOrganizaciaVPoznamke
        '
        Me.CheckOrganizaciaVPoznamke.EnterIndex = 0
        Me.CheckOrganizaciaVPoznamke.EnterStop = False
        Me.CheckOrganizaciaVPoznamke.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.CheckOrganizaciaVPoznamke, "CheckOrganizaciaVPoznamke")
        Me.CheckOrganizaciaVPoznamke.Name = "CheckOrganizaciaVPoznamke"
        Me.CheckOrganizaciaVPoznamke.Properties.Caption = resources.GetString("CheckOrganizaciaVPoznamke.Properties.Caption")
        Me.CheckOrganizaciaVPoznamke.StyleController = Me.BLayoutControl1
        '
        'LayoutOrganizaciaVPoznamke
        '
        Me.LayoutOrganizaciaVPoznamke.Control = Me.CheckOrganizaciaVPoznamke
        Me.LayoutOrganizaciaVPoznamke.Location = New System.Drawing.Point(0, 70)
        Me.LayoutOrganizaciaVPoznamke.Name = "LayoutOrganizaciaVPoznamke"
        Me.LayoutOrganizaciaVPoznamke.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 5, 5, 5)
        Me.LayoutOrganizaciaVPoznamke.Size = New System.Drawing.Size(601, 29)
        Me.LayoutOrganizaciaVPoznamke.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutOrganizaciaVPoznamke.TextVisible = False
        '
        'TlacakPuUctovnyPredpis
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakPuUctovnyPredpis"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SposobVyberuZaznamov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaznamyPreTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckOrganizaciaVPoznamke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizaciaVPoznamke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckOrganizaciaVPoznamke As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SposobVyberuZaznamov As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents LayoutZaznamyPreTlac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutOrganizaciaVPoznamke As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
