' Shows a list of tables in an embedded panel fed by a server-mode collection over
' Data.tZoznamTabuliek, using the display mode given to the constructor. Permission checks always
' use "SpravaTabuliek", and the panel is closed with the form.
Imports System.ComponentModel

Public Class GridListOfTablesN
    Inherits bXtraForm
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Set before Inicializuj, which passes this mode to the panel.
        Me.druhZobrazenia = 0
        Inicializuj()
    End Sub
    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("SpravaTabuliek")
    End Function
    Private Sub Inicializuj()

        ' Skips creating the unit of work and data source in the designer.
        If Base.Systemove.IsDesignMode = False Then
            Dim lUnitOfWorkSun As New Data.UnitOfWorkSun(AplikaciaData)

            Dim lXPServerCollectionSourceSun As New Data.XPServerCollectionSourceSun(lUnitOfWorkSun, GetType(Data.tZoznamTabuliek))
            UpanelfreeListOfTables1.initPanel(Me.AplikaciaWin, Me.druhZobrazenia, lXPServerCollectionSourceSun)

        End If

    End Sub
    Dim druhZobrazenia As Integer

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ako As Integer)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.druhZobrazenia = ako
        Inicializuj()
    End Sub
    ''' <summary>
    ''' Lets the panel release its resources when the form closes.
    ''' </summary>
    Private Sub GridListOfTablesN_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        UpanelfreeListOfTables1.close()
    End Sub

   
End Class
