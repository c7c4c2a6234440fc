Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Progressdialog za dugačke operacije
''' </summary>
Public Class ProgressDialog
    Implements IDisposable
    ' naziv prozora
    Private ReadOnly title As String
    ''' <summary>
    ''' flag je li dijalog vec closean
    ''' </summary>
    Private isClosed As Boolean = True

    Public Sub New(aTitle As String)
        title = aTitle
    End Sub
    ''' <summary>
    ''' Inicijalizacija progress dijaloga bez traka progressa (samo opis)
    ''' </summary>
    ''' <param name="description"></param>
    Public Sub ShowDescription(description As String)
        ' Ends any window still open before a new one starts; does nothing if it is already
        ' closed.
        Close()
        AplikaciaWin.AktualizujProgress(title, description, "0", -1, False, False)
        isClosed = False
    End Sub
    ''' <summary>
    ''' Inicijalizacija progress dijaloga za progress
    ''' </summary>
    ''' <param name="description"></param>
    ''' <param name="totalItems"></param>
    Public Sub ShowProgress(description As String, totalItems As Integer)
        Close()
        ' The item count goes as text, e.g. 250 becomes "250".
        AplikaciaWin.AktualizujProgress(title, description, String.Format("{0}", totalItems), -1, False, False)
        isClosed = False
    End Sub
    ''' <summary>
    ''' Update progressa pucanjem trenutng progressValue-a
    ''' </summary>
    ''' <param name="description"></param>
    ''' <param name="progressValue"></param>
    Public Sub UpdateProgress(description As String, progressValue As Integer)
        AplikaciaWin.AktualizujProgress(title, description, String.Empty, progressValue, True, False)
        ' Marks the dialog open even without a prior Show, so a later Close still sends the close
        ' call.
        isClosed = False
    End Sub
    ''' <summary>
    ''' Close dijaloga
    ''' </summary>
    Public Sub Close()
        ' isClosed starts True, so Close before any Show sends nothing, and a repeated Close is
        ' skipped.
        If Not isClosed Then
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            isClosed = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close()
    End Sub
End Class
End Namespace
