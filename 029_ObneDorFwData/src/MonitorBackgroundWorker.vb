' Sends version-update and error records to a web service without blocking the caller.
' ZapisAktualizaciu and ZapisChybu pack their arguments into an sChybaParam, put a new
' BackgroundWorker into a WithEvents field and start it. The matching DoWork handler, wired
' through Handles, unpacks the struct and calls EswMonitor at the URL read once in the
' constructor. Nothing is reported back, because service exceptions are caught inside the worker.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.EswWebService

Public Class MonitorBackgroundWorker
    Implements IDisposable

    Private WithEvents bwAktualizacia As BackgroundWorker
    Private WithEvents bwChyba As BackgroundWorker

    Private lEswWebServiceUrl As String
    Private oAplikaciaData As AplikaciaData

    Private disposedValue As Boolean

    ''' <summary>
    ''' Carries both kinds of request. For an update the two error strings are empty, and the enum
    ''' travels as its Integer value.
    ''' </summary>
    Private Structure sChybaParam
        Public Verzia As String
        Public Chyba1 As String
        Public Chyba2 As String
        Public AplikaciaTyp As Integer
    End Structure

    Public Sub ZapisAktualizaciu(Verzia As String, AplikaciaTyp As eAplikaciaTyp)

        Dim lParam As sChybaParam = Nothing
        lParam.Verzia = Verzia
        lParam.Chyba1 = String.Empty
        lParam.Chyba2 = String.Empty
        lParam.AplikaciaTyp = AplikaciaTyp

        Me.bwAktualizacia = New BackgroundWorker
        ' Returns at once; there is no completion handler, so the caller never learns whether the
        ' write succeeded.
        Me.bwAktualizacia.RunWorkerAsync(lParam)

    End Sub

    Public Sub ZapisChybu(Verzia As String, Chyba1 As String, Chyba2 As String, AplikaciaTyp As eAplikaciaTyp)

        Dim lParam As sChybaParam = Nothing
        lParam.Verzia = Verzia
        lParam.Chyba1 = Chyba1
        lParam.Chyba2 = Chyba2
        lParam.AplikaciaTyp = AplikaciaTyp

        Me.bwChyba = New BackgroundWorker
        Me.bwChyba.RunWorkerAsync(lParam)

    End Sub

    Private Sub bwAktualizacia_DoWork(sender As Object, e As DoWorkEventArgs) Handles bwAktualizacia.DoWork

        Dim tParam As Object = e.Argument
        ' A missing argument yields a default struct with Nothing strings and type 0.
        Dim lParam As sChybaParam = If(tParam Is Nothing, Nothing, CType(tParam, sChybaParam))
        Dim lMsg As String = String.Empty
        Dim monitor As New EswMonitor

        Using monitor
            monitor.Url = lEswWebServiceUrl
            Try
                monitor.ZapisAktualizaciu(lParam.Verzia, lParam.AplikaciaTyp)
            Catch ex As Exception
                ' The message is kept only in a local, so a failed write leaves no trace outside
                ' the worker.
                lMsg = ex.Message
            End Try
        End Using

    End Sub

    Private Sub bwChyba_DoWork(sender As Object, e As DoWorkEventArgs) Handles bwChyba.DoWork

        Dim tParam As Object = e.Argument
        Dim lParam As sChybaParam = If(tParam Is Nothing, Nothing, CType(tParam, sChybaParam))
        Dim lMsg As String = String.Empty

        Using monitor As New EswMonitor
            monitor.Url = lEswWebServiceUrl
            Try
                monitor.ZapisChybu(lParam.Verzia, lParam.Chyba1, lParam.Chyba2, lParam.AplikaciaTyp)
            Catch ex As Exception
                lMsg = ex.Message
            End Try
        End Using

    End Sub

#Region "IDisposable Support"

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                ' Clearing the WithEvents fields detaches the Handles wiring. A worker that has
                ' already started is not cancelled.
                Me.bwAktualizacia = Nothing
                Me.bwChyba = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        System.GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        ' The URL is copied once, so later changes in the shared application data do not affect
        ' this instance.
        lEswWebServiceUrl = oAplikaciaData.SpolocneAppData.EswWebServiceUrl
    End Sub

End Class
