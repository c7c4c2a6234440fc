Imports System.Resources

Public Class LanguageItem
    Implements IDisposable
    Private _popis As String
    Public ReadOnly Property Popis As String
        Get
            ' The text reads name first, then code. For example, Pomenovanie "Deutsch" with
            ' Skrtaka "DE" gives "Deutsch (DE)".
            Return String.Format("{1} ({0})", Skrtaka, Pomenovanie)

        End Get
    End Property
    Public Skrtaka As String = ""
    Public TypJazyka As ObneDor.Fw.Base.eTypJazyka
    Public Pomenovanie As String = ""
    Public Resources_flag As System.Drawing.Bitmap = Nothing
    Public Zakazane As Boolean = False

    Sub New(lSkratka As ObneDor.Fw.Base.eTypJazyka, lPomenovanie As String, lMyResources_flag As System.Drawing.Bitmap, Optional lZakazane As Boolean = False)
        ' Skrtaka holds the enum member name, not its number. It is set only here, so a later
        ' change to TypJazyka does not update it.
        Skrtaka = lSkratka.ToString
        TypJazyka = lSkratka
        Pomenovanie = lPomenovanie
        Resources_flag = lMyResources_flag
        Zakazane = lZakazane
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Detect redundant calls

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If

            ' Only the reference is cleared. The bitmap itself is not disposed here.
            Me.Resources_flag = Nothing
        End If
        disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
