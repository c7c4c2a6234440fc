' Shows a dialog where the user picks one organization row for a new offset. The caller passes a
' prepared collection and the offset type, and Load binds the grid and sets the title and column
' captions for that type. The OK button and a grid double-click both go through Koniec, which
' accepts only a focused row with an organization. On success it stores that row's organization
' and currency for the caller, sets DialogResult to OK and closes.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

Public Class ZapocetVyberOrganizacie
    Inherits bXtraForm

    ''' <summary>
    ''' Set only by a successful choice in MozeBytKoniec; until then it is Nothing.
    ''' </summary>
    Public ReadOnly Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
    End Property

    Public ReadOnly Property Mena As tMena
        Get
            Return _Mena
        End Get
    End Property

    Private Organizacie As XPCollectionSun(Of tZapocet.tVyberOrganizacie)
    Private Typ As tZapocet.eZapocetTyp
    Private _Organizacia As tOrganizacia
    Private _Mena As tMena

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The parent form supplies only the icon; the collection and type are just stored here and
    ''' used later by Load.
    ''' </summary>
    Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin,
            pParentForm As Form,
            pOrganizacie As XPCollectionSun(Of tZapocet.tVyberOrganizacie),
            pTypZapocet As tZapocet.eZapocetTyp)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Organizacie = pOrganizacie
        Typ = pTypZapocet
        Icon = pParentForm.Icon
    End Sub

    Private Function MozeBytKoniec() As Boolean
        Dim row As tZapocet.tVyberOrganizacie = CType(BGridViewOrganizacie.GetRow(BGridViewOrganizacie.FocusedRowHandle), tZapocet.tVyberOrganizacie)
        ' The null-conditional check covers both a missing focused row and a row with no
        ' organization; either way a warning appears and the dialog stays open.
        If row?.Organizacia Is Nothing Then
            Info.Vystraha("Nie je vybraná žiadna organizácia!")
            Return False
        End If
        _Organizacia = row.Organizacia
        ' The currency comes from the same row, so it always matches the chosen organization.
        _Mena = row.Mena
        Return True
    End Function

    Private Sub Koniec()
        If Not MozeBytKoniec() Then Return
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub ZapocetVyberOrganizacie_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Skipping in design mode keeps the designer from binding data.
        If Systemove.IsDesignMode Then Return

        BGridControlOrganizacie.DataSource = Organizacie

        ' Any other type keeps the designer's title and captions.
        Select Case Typ
            Case tZapocet.eZapocetTyp.Vzajomny
                Text = "Nový vzájomný zápočet - výber organizácie"
                GridColumnSumaLava.Caption = "Suma vystavených"
                GridColumnSumaPrava.Caption = "Suma došlých"
            Case tZapocet.eZapocetTyp.Jednostranny
                Text = "Nový jednostranný zápočet - výber organizácie"
                GridColumnSumaLava.Caption = "Faktúry"
                GridColumnSumaPrava.Caption = "Dobropisy / Preuhradené Fa"
        End Select
    End Sub

    Private Sub BGridViewOrganizacie_DoubleClick(sender As Object, e As EventArgs) Handles BGridViewOrganizacie.DoubleClick
        Koniec()
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        Koniec()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Closes without setting DialogResult to OK, so the caller should ignore both properties.
        Close()
    End Sub
End Class
End Namespace
