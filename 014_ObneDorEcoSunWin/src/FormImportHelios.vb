''' <summary>
''' Runs an import of equipment records from Helios through an ImportHeliosHelper, relaying its
''' error and info events to warning and notice boxes. The import button is enabled only while a
''' helper exists, and the parameters dialog is shown with the current helper before availability
''' and handlers are refreshed.
''' </summary>
Public Class FormImportHelios
#Region "Premenne"
    Private importHelper As ImportHeliosHelper
#End Region

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

#Region "Eventy formu"
    Private Sub FormImportHelios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NastavDostupnostImportu()
    End Sub
#End Region

#Region "Obsluha eventov prvkov formu"
    Private Sub BSimpleButtonClose_Click(sender As Object, e As EventArgs) Handles BSimpleButtonClose.Click
        SetHandlers(False)
        Me.Close()
    End Sub

    Private Sub BSimpleButtonParametre_Click(sender As Object, e As EventArgs) Handles BSimpleButtonParametre.Click
        ' Handlers are detached before the dialog because NastavDostupnostImportu attaches them
        ' again afterwards, and adding without removing would show each message twice.
        SetHandlers(False)
        Dim fpar As New FormImportHeliosParametre(AplikaciaWin, importHelper)
        fpar.ShowDialog()

        NastavDostupnostImportu()
    End Sub

    Private Sub ImportHelper_OnErrorMessage(lMessage As String)
        Fw.Win.Info.Vystraha(lMessage)
    End Sub

    Private Sub ImportHelper_OnInfoMessage(lMessage As String)
        Fw.Win.Info.Oznam(lMessage)
    End Sub

    Private Sub NastavDostupnostImportu()
        Me.BSimpleButtonImport.Enabled = importHelper IsNot Nothing
        SetHandlers(True)
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        ' The import runs only when the connection test passes; a failed test does nothing further
        ' here.
        If importHelper.TestConnection Then
            importHelper.ImportZariadenia(AplikaciaWin)
        End If
    End Sub
#End Region

#Region "Pomocne procedury a funkcie"
    Private Sub SetHandlers(ByVal lToAdd As Boolean)
        ' With no helper there are no events to attach or detach, so both directions return early.
        If importHelper Is Nothing Then
            Exit Sub
        End If
        If lToAdd Then
            AddHandler importHelper.ErrorMessage, AddressOf ImportHelper_OnErrorMessage
            AddHandler importHelper.InfoMessage, AddressOf ImportHelper_OnInfoMessage
        Else
            RemoveHandler importHelper.ErrorMessage, AddressOf ImportHelper_OnErrorMessage
            RemoveHandler importHelper.InfoMessage, AddressOf ImportHelper_OnInfoMessage
        End If
    End Sub
#End Region
End Class
