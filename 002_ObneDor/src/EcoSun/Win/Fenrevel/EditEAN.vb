' Edit form for the EAN code of a catalog item, opened either on a tKatalog or on a tKarta.
' InitControls binds both text edits to the catalog, directly or through the card's Katalog. On
' load the EAN field gets focus, and Enter on BCheckEditDalsi clicks cmdDalsi after the key event
' returns.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class EditEAN
    Inherits _frmEditDetail

    Public Delegate Sub InvokeDelegate()

    Private WithEvents uc4 As ucStyriEditTlacitka
    Public Sub New()
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
            InitControls()
            uc4 = UcStyriEditTlacitka1
        End If
    End Sub
    ''' <summary>
    ''' The base constructor runs first, so InitControls can read EditObject.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
            InitControls()
        End If
    End Sub
    Private Sub InitControls()
        ' Any edit object that is not a tKatalog is cast to tKarta, and DirectCast throws if it is
        ' neither.
        If TypeOf Me.EditObject Is tKatalog Then
            'Edit z katalogu
            BindXpoTextEdit(BTextEditCisloNazov, "CisloNazov")
            BindXpoTextEdit(BTextEditEAN, "EAN")
        Else
            'Edit z karty
            Dim xpCoKatalogy As New XPCollectionSun(EditUnitOfWork, GetType(tKatalog), False)
            xpCoKatalogy.Add(DirectCast(EditObject, tKarta).Katalog)
            BindXpoTextEdit(BTextEditCisloNazov, "Katalog.CisloNazov")
            BindXpoTextEdit(BTextEditEAN, "EAN", DirectCast(EditObject, tKarta).Katalog, xpCoKatalogy)
        End If

    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub EditEAN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BTextEditEAN.Select()
    End Sub

    Private Sub BCheckEditDalsi_KeyUp(sender As Object, e As KeyEventArgs) Handles BCheckEditDalsi.KeyUp
        If (e.KeyData = Keys.Enter) Then
            ' BeginInvoke queues the click to run after this KeyUp handler finishes.
            BeginInvoke(New InvokeDelegate(AddressOf KlikDalsi))
        End If
    End Sub

    Private Sub KlikDalsi()
        UcStyriEditTlacitka1.cmdDalsi.PerformClick()
    End Sub
End Class
End Namespace
