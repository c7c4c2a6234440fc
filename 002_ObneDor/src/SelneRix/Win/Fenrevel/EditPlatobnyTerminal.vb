Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class EditPlatobnyTerminal
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Delegate Sub InvokeDelegate() 'Delegát pre aktualizáciu na GUI

    Private ReadOnly Property ADE() As AplikaciaDataSelnerix
        Get
            Return AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' This constructor leaves both editors unbound.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Toto volanie je požadované dizajnérom.
        InitializeComponent()

        'Doplňte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub


    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        'Toto volanie je požadované dizajnérom.
        InitializeComponent()

        'Doplňte akýkoľvek inicializačný kód po volaní InitializeComponent().

        InitProperties()
    End Sub

    Private Sub InitProperties()

        InitPanels()

        BindXpoTextEdit(BCalcEditCislo, "Cislo")
        ' The n0 mask takes whole numbers only, shown with group separators and no decimals.
        BCalcEditCislo.Properties.EditMask = "n0"

        BindXpoTextEdit(BCalcEditCisloPoslednejTransakcie, "CisloPoslednejTransakcie")
        BCalcEditCisloPoslednejTransakcie.Properties.EditMask = "n0"
        ' Shown from the bound record, but the user cannot change it here.
        BCalcEditCisloPoslednejTransakcie.ReadOnly = True

    End Sub

End Class
End Namespace
