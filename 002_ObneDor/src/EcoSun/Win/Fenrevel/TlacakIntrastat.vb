' Builds the designer layout of a user control derived from TlacakEcoSun. The layout holds a
' period-selection panel, a lookup editor captioned "Doklad" with a clear button, and three check
' boxes stacked below, all placed in BLayoutControl1 and positioned by the items of
' LayoutControlGroup1. InitializeComponent wraps setup in BeginInit/EndInit and
' SuspendLayout/ResumeLayout, so layout is computed once after every item is configured.
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakIntrastat
    Inherits TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on explicit disposal, not from a finalizer. The Nothing
            ' check covers the case where the designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.UPanelVyberObdobia1 = New uPanelVyberObdobia()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BGridLookUpEditXno1 = New ObneDor.Fw.Win.bGridLookUpEditXno()
    Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.LayoutControlItemPuVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.CheckEditFajkaDL = New DevExpress.XtraEditors.CheckEdit()
    Me.LayoutControlItemFajkaDL = New DevExpress.XtraLayout.LayoutControlItem()
    Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.CheckEditFajkaNeskladove = New DevExpress.XtraEditors.CheckEdit()
    Me.LayoutControlItemFajkaNeskladove = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.CheckEditFajkaTrojstrannyObchod = New DevExpress.XtraEditors.CheckEdit()
    Me.LayoutControlItemFajkaTrojstrannyObchod = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckEditFajkaDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemFajkaDL, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckEditFajkaNeskladove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemFajkaNeskladove, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckEditFajkaTrojstrannyObchod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemFajkaTrojstrannyObchod, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXno1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelVyberObdobia1)
    Me.BLayoutControl1.Controls.Add(Me.CheckEditFajkaDL)
    Me.BLayoutControl1.Controls.Add(Me.CheckEditFajkaNeskladove)
    Me.BLayoutControl1.Controls.Add(Me.CheckEditFajkaTrojstrannyObchod)
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(623, 91, 650, 400)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItemPuVykaz, Me.BEmptySpaceItem1, Me.LayoutControlItemFajkaNeskladove, Me.LayoutControlItemFajkaDL, Me.LayoutControlItemFajkaTrojstrannyObchod, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    '
    'UPanelVyberObdobia1
    '
    Me.UPanelVyberObdobia1.Location = New System.Drawing.Point(5, 35)
    Me.UPanelVyberObdobia1.MinimumSize = New System.Drawing.Size(439, 155)
    Me.UPanelVyberObdobia1.Name = "UPanelVyberObdobia1"
    Me.UPanelVyberObdobia1.Size = New System.Drawing.Size(439, 155)
    Me.UPanelVyberObdobia1.TabIndex = 4
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.UPanelVyberObdobia1
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 165)
    Me.LayoutControlItem1.MinSize = New System.Drawing.Size(449, 165)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(449, 165)
    Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'BGridLookUpEditXno1
    '
    Me.BGridLookUpEditXno1.DetailMember = Nothing
    Me.BGridLookUpEditXno1.EditValue = "-"
    Me.BGridLookUpEditXno1.EditValueObject = Nothing
    Me.BGridLookUpEditXno1.EnterIndex = 0
    Me.BGridLookUpEditXno1.EnterStop = False
    Me.BGridLookUpEditXno1.Funkcie = Nothing
    Me.BGridLookUpEditXno1.HodnotaAutomatickyPamatat = False
    Me.BGridLookUpEditXno1.Location = New System.Drawing.Point(42, 5)
    Me.BGridLookUpEditXno1.Name = "BGridLookUpEditXno1"
    Me.BGridLookUpEditXno1.NoCriteriaAutoHodnota = False
    Me.BGridLookUpEditXno1.NoUpAndDown = False
    Me.BGridLookUpEditXno1.ParentObject = Nothing
    Me.BGridLookUpEditXno1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
    Me.BGridLookUpEditXno1.Properties.NullText = "-"
    Me.BGridLookUpEditXno1.Properties.PopupView = Me.BGridLookUpEditXno1View
    Me.BGridLookUpEditXno1.Size = New System.Drawing.Size(554, 20)
    Me.BGridLookUpEditXno1.StyleController = Me.BLayoutControl1
    Me.BGridLookUpEditXno1.TabIndex = 5
    Me.BGridLookUpEditXno1.VypniEditTlacitka = False
    Me.BGridLookUpEditXno1.VypniTriBodkyTlacitka = False
    Me.BGridLookUpEditXno1.ZapniPictureButtons = False
    '
    'BGridLookUpEditXno1View
    '
    Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
    Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
    '
    'LayoutControlItemPuVykaz
    '
    Me.LayoutControlItemPuVykaz.Control = Me.BGridLookUpEditXno1
    Me.LayoutControlItemPuVykaz.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItemPuVykaz.Name = "LayoutControlItemPuVykaz"
    Me.LayoutControlItemPuVykaz.Size = New System.Drawing.Size(601, 30)
    Me.LayoutControlItemPuVykaz.Text = "Doklad"
    Me.LayoutControlItemPuVykaz.TextSize = New System.Drawing.Size(32, 13)
    '
    'CheckEditFajkaDL
    '
    Me.CheckEditFajkaDL.Location = New System.Drawing.Point(15, 210)
    Me.CheckEditFajkaDL.Name = "CheckEditFajkaDL"
    Me.CheckEditFajkaDL.Properties.Caption = "DL"
    Me.CheckEditFajkaDL.Size = New System.Drawing.Size(581, 20)
    Me.CheckEditFajkaDL.StyleController = Me.BLayoutControl1
    Me.CheckEditFajkaDL.TabIndex = 6
    '
    'LayoutControlItemFajkaDL
    '
    Me.LayoutControlItemFajkaDL.Control = Me.CheckEditFajkaDL
    Me.LayoutControlItemFajkaDL.Location = New System.Drawing.Point(10, 205)
    Me.LayoutControlItemFajkaDL.Name = "LayoutControlItemFajkaDL"
    Me.LayoutControlItemFajkaDL.Size = New System.Drawing.Size(591, 30)
    Me.LayoutControlItemFajkaDL.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemFajkaDL.TextVisible = False
    '
    'BEmptySpaceItem1
    '
    Me.BEmptySpaceItem1.AllowHotTrack = False
    Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 205)
    Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
    Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
    Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
    Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 178)
    Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'CheckEditFajkaNeskladove
    '
    Me.CheckEditFajkaNeskladove.Location = New System.Drawing.Point(15, 240)
    Me.CheckEditFajkaNeskladove.Name = "CheckEditFajkaNeskladove"
    Me.CheckEditFajkaNeskladove.Properties.Caption = "Nedávať neskladové položky"
    Me.CheckEditFajkaNeskladove.Size = New System.Drawing.Size(581, 20)
    Me.CheckEditFajkaNeskladove.StyleController = Me.BLayoutControl1
    Me.CheckEditFajkaNeskladove.TabIndex = 6
    '
    'LayoutControlItemFajkaNeskladove
    '
    Me.LayoutControlItemFajkaNeskladove.Control = Me.CheckEditFajkaNeskladove
    Me.LayoutControlItemFajkaNeskladove.CustomizationFormText = "LayoutControlItemFajkaNeskladove"
    Me.LayoutControlItemFajkaNeskladove.Location = New System.Drawing.Point(10, 235)
    Me.LayoutControlItemFajkaNeskladove.Name = "LayoutControlItemFajkaNeskladove"
    Me.LayoutControlItemFajkaNeskladove.Size = New System.Drawing.Size(591, 30)
    Me.LayoutControlItemFajkaNeskladove.Text = "LayoutControlItemFajkaDL"
    Me.LayoutControlItemFajkaNeskladove.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemFajkaNeskladove.TextVisible = False
    '
    'CheckEditFajkaTrojstrannyObchod
    '
    Me.CheckEditFajkaTrojstrannyObchod.Location = New System.Drawing.Point(15, 270)
    Me.CheckEditFajkaTrojstrannyObchod.Name = "CheckEditFajkaTrojstrannyObchod"
    Me.CheckEditFajkaTrojstrannyObchod.Properties.Caption = "Nedávať trojstranný obchod"
    Me.CheckEditFajkaTrojstrannyObchod.Size = New System.Drawing.Size(581, 20)
    Me.CheckEditFajkaTrojstrannyObchod.StyleController = Me.BLayoutControl1
    Me.CheckEditFajkaTrojstrannyObchod.TabIndex = 6
    '
    'LayoutControlItemFajkaTrojstrannyObchod
    '
    Me.LayoutControlItemFajkaTrojstrannyObchod.Control = Me.CheckEditFajkaTrojstrannyObchod
    Me.LayoutControlItemFajkaTrojstrannyObchod.CustomizationFormText = "LayoutControlItemFajkaTrojstrannyObchod"
    Me.LayoutControlItemFajkaTrojstrannyObchod.Location = New System.Drawing.Point(10, 265)
    Me.LayoutControlItemFajkaTrojstrannyObchod.Name = "LayoutControlItemFajkaTrojstrannyObchod"
    Me.LayoutControlItemFajkaTrojstrannyObchod.Size = New System.Drawing.Size(591, 30)
    Me.LayoutControlItemFajkaTrojstrannyObchod.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItemFajkaTrojstrannyObchod.TextVisible = False
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 195)
    Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(601, 10)
    Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(10, 295)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(591, 88)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(449, 30)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(152, 165)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'TlacakIntrastat
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Name = "TlacakIntrastat"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckEditFajkaDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemFajkaDL, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckEditFajkaNeskladove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemFajkaNeskladove, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckEditFajkaTrojstrannyObchod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemFajkaTrojstrannyObchod, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
    Friend WithEvents UPanelVyberObdobia1 As uPanelVyberObdobia
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Both EditValue and NullText start as "-", so an empty or cleared lookup shows a dash.
    ''' </summary>
    Friend WithEvents BGridLookUpEditXno1 As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPuVykaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditFajkaDL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaDL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
  Friend WithEvents CheckEditFajkaNeskladove As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItemFajkaNeskladove As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents CheckEditFajkaTrojstrannyObchod As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItemFajkaTrojstrannyObchod As ObneDor.Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem

  Dim AplikaciaData As Fw.Data.AplikaciaData
  Dim panel As Fw.Win.uPanelGrid
  Dim vsetkyHlavicky As Fw.Data.XPCollectionSunDisplay
End Class
End Namespace
