Imports ObneDor.EcoSun.Data

''' <summary>
''' Base of the terminals that also work on their own (automatic mode): the main window starts one at
''' program start (InicializaciaAutomat) when the computer's settings ask for it, and the terminal then
''' imports and exports whenever the device leaves a file. BeziImport and BeziExport keep a second
''' file from starting the same work while it still runs.
''' </summary>
Public MustInherit Class TerminalEanAutomat
    Inherits TerminalEan

    Protected BeziImport As Boolean
    Protected BeziExport As Boolean

    Public Sub New(ByVal pAWE As AplikaciaWinEcoSun)
        MyBase.New(pAWE)
    End Sub

    ''' <summary>
    ''' Prepares the automatic mode. The base has nothing to prepare; a terminal checks its own
    ''' settings and starts watching its folder, and tells why it cannot in pChyba.
    ''' </summary>
    Public Overridable Function InicializaciaAutomat(ByRef pChyba As String) As Boolean
        pChyba = String.Empty
        Return True
    End Function
End Class
