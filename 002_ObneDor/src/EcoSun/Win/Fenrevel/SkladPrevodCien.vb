' Dialog that asks, for one warehouse, which items to use (all or only marked) and which way
' prices go (catalog to stock cards or back). The caller passes the warehouse and reads Vyber and
' Sposob only after DialogResult OK.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class SkladPrevodCien

#Region "nested types"
    Public Enum eVyber
        Nedefinovany
        Vsetky
        Oznacene
    End Enum
    Public Enum eSposob
        Nedefinovany
        Katalog2Karty
        Karty2Katalog
    End Enum
#End Region

    ''' <summary>
    ''' Load dereferences this, so outside design mode the form needs the three-argument
    ''' constructor.
    ''' </summary>
    Private Sklad As tSklad
    Public ReadOnly Property Vyber As eVyber
    Public ReadOnly Property Sposob As eSposob

    Public Sub New()

        ' Tento hovor je potrebny pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetky inicializácie po InitializeComponent().

    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, pForm As Form, pSklad As tSklad)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = pForm.Icon
        Me.Sklad = pSklad
    End Sub

    Private Sub SkladPrevodCien_Load(sender As Object, e As EventArgs) Handles Me.Load
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Me.Text = String.Format("Prevod cien skladu: {0}", Me.Sklad.CisloNazov)
        ' Item 0 is catalog-to-warehouse and item 1 the reverse, matching the index mapping in the
        ' OK handler.
        Me.BRadioGroupSposob.Properties.Items(0).Description = String.Format("Z katalógu na sklad {0}", Me.Sklad.Cislo)
        Me.BRadioGroupSposob.Properties.Items(1).Description = String.Format("Zo skladu {0} na katalóg", Me.Sklad.Cislo)
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Index 0 selects the first option; any other value, e.g. 1, selects the second.
        _Vyber = If(Convert.ToInt32(Me.BRadioGroupVyber.EditValue) = 0, eVyber.Vsetky, eVyber.Oznacene)
        _Sposob = If(Convert.ToInt32(Me.BRadioGroupSposob.EditValue) = 0, eSposob.Katalog2Karty, eSposob.Karty2Katalog)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without setting the results, so Vyber and Sposob remain Nedefinovany.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub
End Class
End Namespace
