Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Jednoduchý formulár na vloženie paragónu v prodajni
''' </summary>
''' <remarks></remarks>
Public Class ShopPredajParagon

#Region " VlastnostiObjektu "
    ''' <summary>
    ''' Ulozeny datum a cas paragonu 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Datum() As Date
    ''' <summary>
    ''' Cislo paragonu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Cislo() As Integer
#End Region

#Region " PrivateMetody "

    ''' <summary>
    ''' Vyhodnoti zadane data ci su spravne ak nie vrati False
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Validator() As Boolean

        If Datum.IsEmpty() Then
            Info.Vystraha("Dátum a čas paragónu musí byť zadaný!")
            BDateEditDatum.Focus()
            Return False
        End If

        ' The date edit keeps the time too, so a time later today is rejected.
        If Datum > Now Then
            Info.Vystraha("Dátum a čas musia byť z minulosti!")
            BDateEditDatum.Focus()
            Return False
        End If

        If Cislo <= 0 Then
            Info.Vystraha("Číslo paragónu musí byť zadané!")
            BSpinEditCislo.Focus()
            Return False
        End If

        Return True
    End Function
#End Region

#Region " Formulare "
    Public Sub New()
        MyBase.New()
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
        ' Pridajte prípadný inicializačný kód po volaní metódy  InitializeComponent().
    End Sub
    ''' <summary>
    ''' Konstruktor pre ulozenie a editaciu parametrov paragonu
    ''' </summary>
    ''' <param name="pAplikaciaWin"></param>
    ''' <param name="pParentForm"></param>
    ''' <remarks></remarks>
    Public Sub New(pAplikaciaWin As AplikaciaWin, pParentForm As Form, pDatum As Date, pCislo As Integer)
        MyBase.New(pAplikaciaWin)
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
        ' Pridajte prípadný inicializačný kód po volaní metódy  InitializeComponent().
        Icon = pParentForm.Icon
        BDateEditDatum.EditValue = pDatum
        BSpinEditCislo.EditValue = pCislo
    End Sub
#End Region

#Region " Tlacidlo "

    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        ' The values are copied into the properties before Validator runs, because Validator
        ' checks the properties, not the editors.
        _Datum = Convert.ToDateTime(BDateEditDatum.EditValue)
        _Cislo = Convert.ToInt32(BSpinEditCislo.EditValue)

        ' On failure the dialog stays open, but Datum and Cislo already hold the rejected values,
        ' so callers should read them only after DialogResult.OK.
        If Not Validator() Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' cmdZrusit carries DialogResult.Cancel and is the CancelButton, so closing here or pressing
    ''' Esc returns Cancel.
    ''' </summary>
    Private Sub CmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub
#End Region
End Class
End Namespace
