Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakObjednavkaKominov
    Inherits TlacakEcoSunZGridu

    'Uvoľňuje prostriedky použité aplikáciou.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje Návrhár formulárov Windows.
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúci postup vyžaduje Návrhár formulárov systému Windows.
    'Môže sa upraviť pomocou Návrhára formulárov systému Windows.  
    'Neupravovať pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakObjednavkaKominov))
        Me.BCheckEditNuloveMnozstva = New ObneDor.Fw.Win.bCheckEdit()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEdit1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.BCheckEditNuloveMnozstva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BCheckEditNuloveMnozstva
        '
        Me.BCheckEditNuloveMnozstva.EnterIndex = 0
        Me.BCheckEditNuloveMnozstva.EnterStop = False
        Me.BCheckEditNuloveMnozstva.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNuloveMnozstva.Location = New System.Drawing.Point(5, 6)
        Me.BCheckEditNuloveMnozstva.Name = "BCheckEditNuloveMnozstva"
        Me.BCheckEditNuloveMnozstva.Properties.Caption = "Tlačiť nulové množstvá"
        Me.BCheckEditNuloveMnozstva.Size = New System.Drawing.Size(310, 20)
        Me.BCheckEditNuloveMnozstva.TabIndex = 4
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(330, 1)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNuloveMnozstva
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 1)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(320, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(320, 1)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 217)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 31)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(320, 187)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEdit1
        '
        Me.BCheckEdit1.EnterIndex = 0
        Me.BCheckEdit1.EnterStop = False
        Me.BCheckEdit1.HodnotaAutomatickyPamatat = False
        Me.BCheckEdit1.Location = New System.Drawing.Point(10, 74)
        Me.BCheckEdit1.Name = "BCheckEdit1"
        Me.BCheckEdit1.Properties.Caption = "Tlačiť nulové množstva"
        Me.BCheckEdit1.Size = New System.Drawing.Size(137, 20)
        Me.BCheckEdit1.TabIndex = 2
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton1.Location = New System.Drawing.Point(10, 101)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(89, 23)
        Me.BSimpleButton1.TabIndex = 3
        Me.BSimpleButton1.Text = "Poslať PDF"
        '
        'TlacakObjednavkaKominov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BSimpleButton1)
        Me.Controls.Add(Me.BCheckEdit1)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "TlacakObjednavkaKominov"
        Me.Size = New System.Drawing.Size(384, 375)
        Me.Controls.SetChildIndex(Me.BCheckEdit1, 0)
        Me.Controls.SetChildIndex(Me.BSimpleButton1, 0)
        CType(Me.BCheckEditNuloveMnozstva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BCheckEditNuloveMnozstva As Fw.Win.bCheckEdit
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEdit1 As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
End Class
End Namespace
