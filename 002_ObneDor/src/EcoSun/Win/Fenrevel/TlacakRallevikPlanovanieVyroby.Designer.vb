Option Explicit On
Option Strict On

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakRallevikPlanovanieVyroby
    Inherits TlacakEcoSun

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováné Windows Forms Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je vyžadovaná Windows Forms Designer
    'Môže byť upravovaná pomocou Windows Form Designera.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BImageComboBoxEditVyberPlan = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.layVyberPlan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary = New ObneDor.Fw.Win.bCheckEdit()
        Me.layKuTovaromTahatAutomatickyAjPolotovary = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPoPolozkach = New ObneDor.Fw.Win.bCheckEdit()
        Me.layPoPolozkach = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditVyberPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyberPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKuTovaromTahatAutomatickyAjPolotovary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoPolozkach.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPoPolozkach, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoPolozkach)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditVyberPlan)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(651, 383)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BEmptySpaceItem1, Me.SimpleSeparator1, Me.layVyberPlan, Me.layKuTovaromTahatAutomatickyAjPolotovary, Me.layPoPolozkach})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(651, 383)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 91)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(651, 292)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(342, 1)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(309, 30)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(651, 1)
        '
        'BImageComboBoxEditVyberPlan
        '
        Me.BImageComboBoxEditVyberPlan.EnterIndex = 0
        Me.BImageComboBoxEditVyberPlan.EnterStop = False
        Me.BImageComboBoxEditVyberPlan.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditVyberPlan.Location = New System.Drawing.Point(38, 6)
        Me.BImageComboBoxEditVyberPlan.Name = "BImageComboBoxEditVyberPlan"
        Me.BImageComboBoxEditVyberPlan.NoUpAndDown = True
        Me.BImageComboBoxEditVyberPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditVyberPlan.Size = New System.Drawing.Size(299, 20)
        Me.BImageComboBoxEditVyberPlan.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVyberPlan.TabIndex = 15
        '
        'layVyberPlan
        '
        Me.layVyberPlan.Control = Me.BImageComboBoxEditVyberPlan
        Me.layVyberPlan.Location = New System.Drawing.Point(0, 1)
        Me.layVyberPlan.Name = "layVyberPlan"
        Me.layVyberPlan.Size = New System.Drawing.Size(342, 30)
        Me.layVyberPlan.Text = "Výber"
        Me.layVyberPlan.TextSize = New System.Drawing.Size(28, 13)
        '
        'BCheckEditKuTovaromTahatAutomatickyAjPolotovary
        '
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.EnterIndex = 0
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.EnterStop = False
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.HodnotaAutomatickyPamatat = True
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.Location = New System.Drawing.Point(5, 36)
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.Name = "BCheckEditKuTovaromTahatAutomatickyAjPolotovary"
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.Properties.Caption = "Ku tovarom ťahať a započítať VN aj jeho polotovarov (napr. pri tlači ""označených" &
    """ zatiaľ čo označený je len jeden výrobok)"
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.Size = New System.Drawing.Size(641, 20)
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.StyleController = Me.BLayoutControl1
        Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.TabIndex = 16
        '
        'layKuTovaromTahatAutomatickyAjPolotovary
        '
        Me.layKuTovaromTahatAutomatickyAjPolotovary.Control = Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary
        Me.layKuTovaromTahatAutomatickyAjPolotovary.Location = New System.Drawing.Point(0, 31)
        Me.layKuTovaromTahatAutomatickyAjPolotovary.Name = "layKuTovaromTahatAutomatickyAjPolotovary"
        Me.layKuTovaromTahatAutomatickyAjPolotovary.Size = New System.Drawing.Size(651, 30)
        Me.layKuTovaromTahatAutomatickyAjPolotovary.Text = "Ku tovarom ťahať a započítať VN aj jeho polotovarov (napr. pri tlači ""označených" &
    """ zatiaľ čo označený je len jeden výrobok)"
        Me.layKuTovaromTahatAutomatickyAjPolotovary.TextVisible = False
        '
        'BCheckEditPoPolozkach
        '
        Me.BCheckEditPoPolozkach.EnterIndex = 0
        Me.BCheckEditPoPolozkach.EnterStop = False
        Me.BCheckEditPoPolozkach.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPoPolozkach.Location = New System.Drawing.Point(5, 66)
        Me.BCheckEditPoPolozkach.Name = "BCheckEditPoPolozkach"
        Me.BCheckEditPoPolozkach.Properties.Caption = "Zobraziť po položkách"
        Me.BCheckEditPoPolozkach.Size = New System.Drawing.Size(641, 20)
        Me.BCheckEditPoPolozkach.StyleController = Me.BLayoutControl1
        Me.BCheckEditPoPolozkach.TabIndex = 17
        '
        'layPoPolozkach
        '
        Me.layPoPolozkach.Control = Me.BCheckEditPoPolozkach
        Me.layPoPolozkach.Location = New System.Drawing.Point(0, 61)
        Me.layPoPolozkach.Name = "layPoPolozkach"
        Me.layPoPolozkach.Size = New System.Drawing.Size(651, 30)
        Me.layPoPolozkach.Text = "Po položkách"
        Me.layPoPolozkach.TextVisible = False
        '
        'TlacakRallevikPlanovanieVyroby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakRallevikPlanovanieVyroby"
        Me.Size = New System.Drawing.Size(651, 383)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditVyberPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyberPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKuTovaromTahatAutomatickyAjPolotovary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKuTovaromTahatAutomatickyAjPolotovary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoPolozkach.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPoPolozkach, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BImageComboBoxEditVyberPlan As Fw.Win.bImageComboBoxEdit
    Friend WithEvents layVyberPlan As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKuTovaromTahatAutomatickyAjPolotovary As Fw.Win.bCheckEdit
    Friend WithEvents layKuTovaromTahatAutomatickyAjPolotovary As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoPolozkach As Fw.Win.bCheckEdit
    Friend WithEvents layPoPolozkach As Fw.Win.bLayoutControlItem
End Class
End Namespace
