Imports ValreRex.SF
Namespace Global.ValreRex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtOppId = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAccountId = New System.Windows.Forms.Label()
        Me.txtACCId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUSERNAME = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtOppId
        '
        Me.txtOppId.Location = New System.Drawing.Point(149, 180)
        Me.txtOppId.Name = "txtOppId"
        Me.txtOppId.Size = New System.Drawing.Size(200, 20)
        Me.txtOppId.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "new Opportunity Id"
        '
        'lblAccountId
        '
        Me.lblAccountId.AutoSize = True
        Me.lblAccountId.Location = New System.Drawing.Point(42, 152)
        Me.lblAccountId.Name = "lblAccountId"
        Me.lblAccountId.Size = New System.Drawing.Size(82, 13)
        Me.lblAccountId.TabIndex = 20
        Me.lblAccountId.Text = "new Account Id"
        '
        'txtACCId
        '
        Me.txtACCId.Location = New System.Drawing.Point(149, 148)
        Me.txtACCId.Name = "txtACCId"
        Me.txtACCId.Size = New System.Drawing.Size(200, 20)
        Me.txtACCId.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Username"
        '
        'txtpassword
        '
        Me.txtpassword.Location = New System.Drawing.Point(149, 72)
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.Size = New System.Drawing.Size(200, 20)
        Me.txtpassword.TabIndex = 17
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(149, 109)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(200, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "go"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Password"
        '
        'txtUSERNAME
        '
        Me.txtUSERNAME.Location = New System.Drawing.Point(149, 46)
        Me.txtUSERNAME.Name = "txtUSERNAME"
        Me.txtUSERNAME.Size = New System.Drawing.Size(200, 20)
        Me.txtUSERNAME.TabIndex = 14
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 272)
        Me.Controls.Add(Me.txtOppId)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblAccountId)
        Me.Controls.Add(Me.txtACCId)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtpassword)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUSERNAME)
        Me.Name = "Form2"
        Me.Text = "Test 2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtOppId As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblAccountId As Label
    Friend WithEvents txtACCId As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtpassword As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUSERNAME As TextBox
End Class
End Namespace
