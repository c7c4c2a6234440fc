' A read-only text edit that shows its text reformatted by an enum converter. Through
' IHodnotaPamatat it can save and restore its edit value via ControlsHodnoty.
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
#If Not ERPVyrobaStudioServer Then
#End If

<ToolboxBitmap(GetType(DevExpress.XtraEditors.TextEdit))> <Global.System.ComponentModel.ToolboxItem(True)>
Public Class bTextResource
    Inherits DevExpress.XtraEditors.TextEdit
    Implements IHodnotaPamatat

    Dim provider As EnumConverterFwData = New EnumConverterFwData()
    Private Property Hodnoty As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
    Private _changed As Boolean = False

    Private _hodnotaAutomatickyPamatat As Boolean = False
    Public Property HodnotaAutomatickyPamatat As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property

    Sub New()
        MyBase.New()
        ' Enter moves focus to the next control.
        Me.EnterMoveNextControl = True
        ' Keeps the text black while the control is disabled.
        Me.Properties.AppearanceDisabled.ForeColor = Color.Black
        Me.Hodnoty = New ControlsHodnoty(Me)

        ' With the editor read-only, the text changes only from code.
        Properties.ReadOnly = True
    End Sub

    Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        Hodnoty.HodnotaUloz(Me.EditValue)
    End Sub
    Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        Me.EditValue = Hodnoty.HodnotaNacitaj(Me.EditValue)
    End Sub
    Private Sub OnSearchTextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        ' _changed toggles so that the TextChanged raised by reassigning Text inside this handler
        ' is skipped instead of being formatted a second time; the next outside change is
        ' formatted again.
        If _changed = False Then
            _changed = True
            Me.Text = provider.Format(String.Empty, Me.Text, provider)
        Else
            _changed = False
        End If
    End Sub

End Class
