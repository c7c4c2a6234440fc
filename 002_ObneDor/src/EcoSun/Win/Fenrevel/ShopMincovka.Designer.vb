Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopMincovka
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopMincovka))
        Me.cmdEuro500 = New ObneDor.Fw.Win.bSimpleButton()
        Me.ImageCollectionEura48 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmdEuro200 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEuro100 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEuro50 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEuro10 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEuro05 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEuro20 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEuro02 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdEuro01 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdCent50 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdCent10 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdCent05 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdCent20 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdCent02 = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdCent01 = New ObneDor.Fw.Win.bSimpleButton()
        CType(Me.ImageCollectionEura48, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdEuro500
        '
        Me.cmdEuro500.ImageIndex = 14
        Me.cmdEuro500.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro500.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro500.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro500.Location = New System.Drawing.Point(283, 153)
        Me.cmdEuro500.Name = "cmdEuro500"
        Me.cmdEuro500.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro500.TabIndex = 14
        Me.cmdEuro500.TabStop = False
        Me.cmdEuro500.Text = "500 €"
        '
        'ImageCollectionEura48
        '
        Me.ImageCollectionEura48.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImageCollectionEura48.ImageStream = CType(resources.GetObject("ImageCollectionEura48.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionEura48.Images.SetKeyName(0, "cent01_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(1, "cent02_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(2, "cent05_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(3, "cent10_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(4, "cent20_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(5, "cent50_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(6, "EUR01_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(7, "EUR02_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(8, "EUR05_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(9, "EUR10_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(10, "EUR20_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(11, "EUR50_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(12, "EUR100_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(13, "EUR200_48.png")
        Me.ImageCollectionEura48.Images.SetKeyName(14, "EUR500_48.png")
        '
        'cmdEuro200
        '
        Me.cmdEuro200.ImageIndex = 13
        Me.cmdEuro200.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro200.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro200.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro200.Location = New System.Drawing.Point(213, 153)
        Me.cmdEuro200.Name = "cmdEuro200"
        Me.cmdEuro200.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro200.TabIndex = 13
        Me.cmdEuro200.TabStop = False
        Me.cmdEuro200.Text = "200 €"
        '
        'cmdEuro100
        '
        Me.cmdEuro100.ImageIndex = 12
        Me.cmdEuro100.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro100.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro100.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro100.Location = New System.Drawing.Point(143, 153)
        Me.cmdEuro100.Name = "cmdEuro100"
        Me.cmdEuro100.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro100.TabIndex = 12
        Me.cmdEuro100.TabStop = False
        Me.cmdEuro100.Text = "100 €"
        '
        'cmdEuro50
        '
        Me.cmdEuro50.ImageIndex = 11
        Me.cmdEuro50.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro50.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro50.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro50.Location = New System.Drawing.Point(73, 153)
        Me.cmdEuro50.Name = "cmdEuro50"
        Me.cmdEuro50.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro50.TabIndex = 11
        Me.cmdEuro50.TabStop = False
        Me.cmdEuro50.Text = "50 €"
        '
        'cmdEuro10
        '
        Me.cmdEuro10.ImageIndex = 9
        Me.cmdEuro10.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro10.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro10.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro10.Location = New System.Drawing.Point(283, 78)
        Me.cmdEuro10.Name = "cmdEuro10"
        Me.cmdEuro10.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro10.TabIndex = 10
        Me.cmdEuro10.TabStop = False
        Me.cmdEuro10.Text = "10 €"
        '
        'cmdEuro05
        '
        Me.cmdEuro05.ImageIndex = 8
        Me.cmdEuro05.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro05.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro05.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro05.Location = New System.Drawing.Point(213, 78)
        Me.cmdEuro05.Name = "cmdEuro05"
        Me.cmdEuro05.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro05.TabIndex = 9
        Me.cmdEuro05.TabStop = False
        Me.cmdEuro05.Text = "5 €"
        '
        'cmdEuro20
        '
        Me.cmdEuro20.ImageIndex = 10
        Me.cmdEuro20.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro20.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro20.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro20.Location = New System.Drawing.Point(3, 153)
        Me.cmdEuro20.Name = "cmdEuro20"
        Me.cmdEuro20.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro20.TabIndex = 8
        Me.cmdEuro20.TabStop = False
        Me.cmdEuro20.Text = "20 €"
        '
        'cmdEuro02
        '
        Me.cmdEuro02.ImageIndex = 7
        Me.cmdEuro02.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro02.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro02.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro02.Location = New System.Drawing.Point(143, 78)
        Me.cmdEuro02.Name = "cmdEuro02"
        Me.cmdEuro02.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro02.TabIndex = 7
        Me.cmdEuro02.TabStop = False
        Me.cmdEuro02.Text = "2 €"
        '
        'cmdEuro01
        '
        Me.cmdEuro01.ImageIndex = 6
        Me.cmdEuro01.ImageList = Me.ImageCollectionEura48
        Me.cmdEuro01.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdEuro01.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEuro01.Location = New System.Drawing.Point(73, 78)
        Me.cmdEuro01.Name = "cmdEuro01"
        Me.cmdEuro01.Size = New System.Drawing.Size(64, 70)
        Me.cmdEuro01.TabIndex = 6
        Me.cmdEuro01.TabStop = False
        Me.cmdEuro01.Text = "1 €"
        '
        'cmdCent50
        '
        Me.cmdCent50.ImageIndex = 5
        Me.cmdCent50.ImageList = Me.ImageCollectionEura48
        Me.cmdCent50.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCent50.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdCent50.Location = New System.Drawing.Point(3, 78)
        Me.cmdCent50.Name = "cmdCent50"
        Me.cmdCent50.Size = New System.Drawing.Size(64, 70)
        Me.cmdCent50.TabIndex = 5
        Me.cmdCent50.TabStop = False
        Me.cmdCent50.Text = "0,50 €"
        '
        'cmdCent10
        '
        Me.cmdCent10.ImageIndex = 3
        Me.cmdCent10.ImageList = Me.ImageCollectionEura48
        Me.cmdCent10.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCent10.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdCent10.Location = New System.Drawing.Point(213, 3)
        Me.cmdCent10.Name = "cmdCent10"
        Me.cmdCent10.Size = New System.Drawing.Size(64, 70)
        Me.cmdCent10.TabIndex = 4
        Me.cmdCent10.TabStop = False
        Me.cmdCent10.Text = "0,10 €"
        '
        'cmdCent05
        '
        Me.cmdCent05.ImageIndex = 2
        Me.cmdCent05.ImageList = Me.ImageCollectionEura48
        Me.cmdCent05.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCent05.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdCent05.Location = New System.Drawing.Point(143, 3)
        Me.cmdCent05.Name = "cmdCent05"
        Me.cmdCent05.Size = New System.Drawing.Size(64, 70)
        Me.cmdCent05.TabIndex = 3
        Me.cmdCent05.TabStop = False
        Me.cmdCent05.Text = "0,05 €"
        '
        'cmdCent20
        '
        Me.cmdCent20.ImageIndex = 4
        Me.cmdCent20.ImageList = Me.ImageCollectionEura48
        Me.cmdCent20.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCent20.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdCent20.Location = New System.Drawing.Point(283, 3)
        Me.cmdCent20.Name = "cmdCent20"
        Me.cmdCent20.Size = New System.Drawing.Size(64, 70)
        Me.cmdCent20.TabIndex = 2
        Me.cmdCent20.TabStop = False
        Me.cmdCent20.Text = "0,20 €"
        '
        'cmdCent02
        '
        Me.cmdCent02.ImageIndex = 1
        Me.cmdCent02.ImageList = Me.ImageCollectionEura48
        Me.cmdCent02.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCent02.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdCent02.Location = New System.Drawing.Point(73, 3)
        Me.cmdCent02.Name = "cmdCent02"
        Me.cmdCent02.Size = New System.Drawing.Size(64, 70)
        Me.cmdCent02.TabIndex = 1
        Me.cmdCent02.TabStop = False
        Me.cmdCent02.Text = "0,02 €"
        '
        'cmdCent01
        '
        Me.cmdCent01.ImageIndex = 0
        Me.cmdCent01.ImageList = Me.ImageCollectionEura48
        Me.cmdCent01.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdCent01.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdCent01.Location = New System.Drawing.Point(3, 3)
        Me.cmdCent01.Name = "cmdCent01"
        Me.cmdCent01.Size = New System.Drawing.Size(64, 70)
        Me.cmdCent01.TabIndex = 0
        Me.cmdCent01.TabStop = False
        Me.cmdCent01.Text = "0,01 €"
        '
        'ShopMincovka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmdEuro500)
        Me.Controls.Add(Me.cmdEuro10)
        Me.Controls.Add(Me.cmdCent20)
        Me.Controls.Add(Me.cmdEuro200)
        Me.Controls.Add(Me.cmdEuro05)
        Me.Controls.Add(Me.cmdCent10)
        Me.Controls.Add(Me.cmdEuro100)
        Me.Controls.Add(Me.cmdEuro02)
        Me.Controls.Add(Me.cmdCent05)
        Me.Controls.Add(Me.cmdEuro50)
        Me.Controls.Add(Me.cmdEuro01)
        Me.Controls.Add(Me.cmdCent02)
        Me.Controls.Add(Me.cmdEuro20)
        Me.Controls.Add(Me.cmdCent50)
        Me.Controls.Add(Me.cmdCent01)
        Me.Name = "ShopMincovka"
        Me.Size = New System.Drawing.Size(350, 226)
        CType(Me.ImageCollectionEura48, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCent01 As Fw.Win.bSimpleButton
    Friend WithEvents cmdCent02 As Fw.Win.bSimpleButton
    Friend WithEvents cmdCent20 As Fw.Win.bSimpleButton
    Friend WithEvents cmdCent05 As Fw.Win.bSimpleButton
    Friend WithEvents cmdCent10 As Fw.Win.bSimpleButton
    Friend WithEvents cmdCent50 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro50 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro10 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro05 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro20 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro02 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro01 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro100 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro200 As Fw.Win.bSimpleButton
    Friend WithEvents cmdEuro500 As Fw.Win.bSimpleButton
    Friend WithEvents ImageCollectionEura48 As DevExpress.Utils.ImageCollection

End Class
End Namespace
