' Shows a modal dialog for choosing a numeric from–to range, with both spin editors starting at
' the same default number. The caller shows the form and then reads Od and Do once the dialog
' result is OK. Only the OK handler copies the editor values into the backing fields.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ShopUzavierkaDennaKontrola
    Inherits bXtraFormEcoSun


#Region " ------------------------ KONSTRUKTOR -------------------------------------------- "
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The parent form supplies only the icon. A default of 5 opens the range as 5 to 5.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal pParentForm As System.Windows.Forms.Form, ByVal pDefaultCislo As Integer, ByVal pNadpis As String)
        MyBase.New(pAplikaciaWin)
        Me.InitializeComponent()
        Me.Icon = pParentForm.Icon
        BSpinEditOd.EditValue = pDefaultCislo
        BSpinEditDo.EditValue = pDefaultCislo
        Me.Text = pNadpis
    End Sub
#End Region

#Region " ------------------------ VLASTNOSTI --------------------------------------------- "
    Private ReadOnly Property Fiscal() As FiscalEcoSun
        Get
            Return AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    Private _Od As Integer
    Public ReadOnly Property Od() As Integer
        Get
            Return _Od
        End Get
    End Property

    Private _Do As Integer
    Public ReadOnly Property [Do]() As Integer
        Get
            Return _Do
        End Get
    End Property
#End Region

#Region " ------------------------ Event Handers ------------------------------------------ "

    Private Sub BSimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOK.Click
        ' The values are copied only here, so Od and Do stay 0 unless OK was pressed.
        _Od = CType(BSpinEditOd.EditValue, Integer)
        _Do = CType(BSpinEditDo.EditValue, Integer)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' A modal form closed this way reports Cancel, so the caller ignores Od and Do.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

#End Region

End Class
End Namespace
