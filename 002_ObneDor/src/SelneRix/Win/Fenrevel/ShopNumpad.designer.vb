Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShopNumpad
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the designer
    'It can be modified using the designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.cmdNum1 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum2 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum3 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum4 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum5 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum6 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum7 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum8 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum9 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum0 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNum00 = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumCiarka = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumBackspace = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumEsc = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumEnter = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumPlus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumMinus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumClear = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumKrat = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.cmdNumDeleno = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.SuspendLayout()
        '
        'cmdNum1
        '
        Me.cmdNum1.Location = New System.Drawing.Point(3, 156)
        Me.cmdNum1.Name = "cmdNum1"
        Me.cmdNum1.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum1.TabIndex = 6
        Me.cmdNum1.TabStop = False
        Me.cmdNum1.Text = "1"
        '
        'cmdNum2
        '
        Me.cmdNum2.Location = New System.Drawing.Point(54, 156)
        Me.cmdNum2.Name = "cmdNum2"
        Me.cmdNum2.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum2.TabIndex = 7
        Me.cmdNum2.TabStop = False
        Me.cmdNum2.Text = "2"
        '
        'cmdNum3
        '
        Me.cmdNum3.Location = New System.Drawing.Point(105, 156)
        Me.cmdNum3.Name = "cmdNum3"
        Me.cmdNum3.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum3.TabIndex = 8
        Me.cmdNum3.TabStop = False
        Me.cmdNum3.Text = "3"
        '
        'cmdNum4
        '
        Me.cmdNum4.Location = New System.Drawing.Point(3, 105)
        Me.cmdNum4.Name = "cmdNum4"
        Me.cmdNum4.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum4.TabIndex = 3
        Me.cmdNum4.TabStop = False
        Me.cmdNum4.Text = "4"
        '
        'cmdNum5
        '
        Me.cmdNum5.Location = New System.Drawing.Point(54, 105)
        Me.cmdNum5.Name = "cmdNum5"
        Me.cmdNum5.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum5.TabIndex = 4
        Me.cmdNum5.TabStop = False
        Me.cmdNum5.Text = "5"
        '
        'cmdNum6
        '
        Me.cmdNum6.Location = New System.Drawing.Point(105, 105)
        Me.cmdNum6.Name = "cmdNum6"
        Me.cmdNum6.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum6.TabIndex = 5
        Me.cmdNum6.TabStop = False
        Me.cmdNum6.Text = "6"
        '
        'cmdNum7
        '
        Me.cmdNum7.Location = New System.Drawing.Point(3, 54)
        Me.cmdNum7.Name = "cmdNum7"
        Me.cmdNum7.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum7.TabIndex = 0
        Me.cmdNum7.TabStop = False
        Me.cmdNum7.Text = "7"
        '
        'cmdNum8
        '
        Me.cmdNum8.Location = New System.Drawing.Point(54, 54)
        Me.cmdNum8.Name = "cmdNum8"
        Me.cmdNum8.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum8.TabIndex = 1
        Me.cmdNum8.TabStop = False
        Me.cmdNum8.Text = "8"
        '
        'cmdNum9
        '
        Me.cmdNum9.Location = New System.Drawing.Point(105, 54)
        Me.cmdNum9.Name = "cmdNum9"
        Me.cmdNum9.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum9.TabIndex = 2
        Me.cmdNum9.TabStop = False
        Me.cmdNum9.Text = "9"
        '
        'cmdNum0
        '
        Me.cmdNum0.Location = New System.Drawing.Point(3, 207)
        Me.cmdNum0.Name = "cmdNum0"
        Me.cmdNum0.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum0.TabIndex = 9
        Me.cmdNum0.TabStop = False
        Me.cmdNum0.Text = "0"
        '
        'cmdNum00
        '
        Me.cmdNum00.Location = New System.Drawing.Point(54, 207)
        Me.cmdNum00.Name = "cmdNum00"
        Me.cmdNum00.Size = New System.Drawing.Size(45, 45)
        Me.cmdNum00.TabIndex = 10
        Me.cmdNum00.TabStop = False
        Me.cmdNum00.Text = "00"
        '
        'cmdNumCiarka
        '
        Me.cmdNumCiarka.Location = New System.Drawing.Point(105, 207)
        Me.cmdNumCiarka.Name = "cmdNumCiarka"
        Me.cmdNumCiarka.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumCiarka.TabIndex = 11
        Me.cmdNumCiarka.TabStop = False
        Me.cmdNumCiarka.Text = ","
        '
        'cmdNumBackspace
        '
        Me.cmdNumBackspace.Location = New System.Drawing.Point(105, 3)
        Me.cmdNumBackspace.Name = "cmdNumBackspace"
        Me.cmdNumBackspace.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumBackspace.TabIndex = 12
        Me.cmdNumBackspace.TabStop = False
        Me.cmdNumBackspace.Text = "←"
        '
        'cmdNumEsc
        '
        Me.cmdNumEsc.Location = New System.Drawing.Point(3, 3)
        Me.cmdNumEsc.Name = "cmdNumEsc"
        Me.cmdNumEsc.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumEsc.TabIndex = 13
        Me.cmdNumEsc.TabStop = False
        Me.cmdNumEsc.Text = "ESC"
        '
        'cmdNumEnter
        '
        Me.cmdNumEnter.Location = New System.Drawing.Point(156, 207)
        Me.cmdNumEnter.Name = "cmdNumEnter"
        Me.cmdNumEnter.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumEnter.TabIndex = 14
        Me.cmdNumEnter.TabStop = False
        Me.cmdNumEnter.Text = "Enter"
        '
        'cmdNumPlus
        '
        Me.cmdNumPlus.Location = New System.Drawing.Point(156, 3)
        Me.cmdNumPlus.Name = "cmdNumPlus"
        Me.cmdNumPlus.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumPlus.TabIndex = 15
        Me.cmdNumPlus.TabStop = False
        Me.cmdNumPlus.Text = "+ ks"
        '
        'cmdNumMinus
        '
        Me.cmdNumMinus.Location = New System.Drawing.Point(156, 54)
        Me.cmdNumMinus.Name = "cmdNumMinus"
        Me.cmdNumMinus.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumMinus.TabIndex = 16
        Me.cmdNumMinus.TabStop = False
        Me.cmdNumMinus.Text = "- ks"
        '
        'cmdNumClear
        '
        Me.cmdNumClear.Location = New System.Drawing.Point(54, 3)
        Me.cmdNumClear.Name = "cmdNumClear"
        Me.cmdNumClear.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumClear.TabIndex = 17
        Me.cmdNumClear.TabStop = False
        Me.cmdNumClear.Text = "CLR"
        '
        'cmdNumKrat
        '
        Me.cmdNumKrat.Location = New System.Drawing.Point(156, 105)
        Me.cmdNumKrat.Name = "cmdNumKrat"
        Me.cmdNumKrat.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumKrat.TabIndex = 18
        Me.cmdNumKrat.TabStop = False
        Me.cmdNumKrat.Text = "* ks"
        '
        'cmdNumDeleno
        '
        Me.cmdNumDeleno.Location = New System.Drawing.Point(156, 156)
        Me.cmdNumDeleno.Name = "cmdNumDeleno"
        Me.cmdNumDeleno.Size = New System.Drawing.Size(45, 45)
        Me.cmdNumDeleno.TabIndex = 19
        Me.cmdNumDeleno.TabStop = False
        Me.cmdNumDeleno.Text = "/ ks"
        '
        'ShopNumpad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmdNumDeleno)
        Me.Controls.Add(Me.cmdNumKrat)
        Me.Controls.Add(Me.cmdNumClear)
        Me.Controls.Add(Me.cmdNumMinus)
        Me.Controls.Add(Me.cmdNumPlus)
        Me.Controls.Add(Me.cmdNumEnter)
        Me.Controls.Add(Me.cmdNumEsc)
        Me.Controls.Add(Me.cmdNumBackspace)
        Me.Controls.Add(Me.cmdNum7)
        Me.Controls.Add(Me.cmdNum8)
        Me.Controls.Add(Me.cmdNum1)
        Me.Controls.Add(Me.cmdNumCiarka)
        Me.Controls.Add(Me.cmdNum0)
        Me.Controls.Add(Me.cmdNum2)
        Me.Controls.Add(Me.cmdNum5)
        Me.Controls.Add(Me.cmdNum00)
        Me.Controls.Add(Me.cmdNum6)
        Me.Controls.Add(Me.cmdNum3)
        Me.Controls.Add(Me.cmdNum4)
        Me.Controls.Add(Me.cmdNum9)
        Me.Name = "ShopNumpad"
        Me.Size = New System.Drawing.Size(204, 255)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdNum1 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum2 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum3 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum4 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum5 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum6 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum7 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum8 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum9 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum0 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNum00 As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumCiarka As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumBackspace As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumEsc As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumEnter As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumPlus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumMinus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumClear As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumKrat As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents cmdNumDeleno As ObneDor.Fw.Win.bSimpleButtonNotSelectable

End Class
End Namespace
