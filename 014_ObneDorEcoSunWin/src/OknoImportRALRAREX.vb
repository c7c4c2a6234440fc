''' <summary>
''' Gives the user buttons that each start one import on a single shared ImportRALRAREX instance,
''' which the constructor creates from the application object before any click can happen. Supplier
''' imports first set the instance's soSchvalovanim flag and then call the same ImportDodavatelia
''' method. The two approval-definition imports call one method and differ only in the description
''' text they pass.
''' </summary>
Public Class OknoImportRALRAREX
    Inherits Fw.Win.bXtraForm


    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lImportRALRAREX = New ImportRALRAREX(lAplikaciaWin)
    End Sub
    Private Sub OknoImportRALRAREX_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Replaces the shared importer with a fresh one, so any soSchvalovanim value set earlier is
    ''' lost; start1 is not read.
    ''' </summary>
    Private Sub LoadUloadGafiaImporter(start1 As Boolean)
        lImportRALRAREX = New ImportRALRAREX(AplikaciaWin)
    End Sub

    ''' <summary>
    ''' Every button handler uses this instance, so each import runs on the same object's state.
    ''' </summary>
    Dim lImportRALRAREX As ImportRALRAREX

    Private Sub BSimpleButtonImportOsob_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportOsob.Click
        lImportRALRAREX.ImportOsobyDomus()
    End Sub

    Private Sub BSimpleButtonImportObjektov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportObjektov.Click
        lImportRALRAREX.ImportObjektyDomus()
    End Sub

    Private Sub BSimpleButtonImportFunkcionarov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportFunkcionarov.Click
        lImportRALRAREX.ImportDomoviFunkcionariDomus()
    End Sub

    ''' <summary>
    ''' Handles the "import everything" button, despite the handler's name.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportVsetko.Click
        lImportRALRAREX.ImportVsetkoDomus()
    End Sub

    Private Sub BSimpleButtonImportDodavatelov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportDodavatelov.Click
        ' The flag is set on every click because the instance keeps the value from the previous
        ' supplier import.
        lImportRALRAREX.soSchvalovanim = False
        lImportRALRAREX.ImportDodavatelia()
    End Sub

    Private Sub BSimpleButtonImportDodavatelovSoSchvalovanim_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportDodavatelovSoSchvalovanim.Click
        lImportRALRAREX.soSchvalovanim = True
        lImportRALRAREX.ImportDodavatelia()
    End Sub

    Private Sub BSimpleButtonImportDefiniciiSchvalovaniaFaktury_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportDefiniciiSchvalovaniaFaktury.Click
        lImportRALRAREX.ImportDefinicieSchvalovania("faktúry do fondu opráv")
    End Sub

    Private Sub BSimpleButtonImportDefiniciiSchvalovaniaObjednavky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportDefiniciiSchvalovaniaObjednavky.Click
        lImportRALRAREX.ImportDefinicieSchvalovania("objednávky do fondu opráv")
    End Sub
End Class
