Imports DevExpress.XtraEditors

Imports DevExpress.XtraBars

Imports DevExpress.Utils

''' <summary>
''' Base for linking a grid panel with a map panel. The overridable methods do nothing here, so
''' derived classes supply the behaviour.
''' </summary>
Public Class SunMapaGridHelper
    Implements IDisposable
    Public Event UdalostGridu(ByVal v As Integer)
    Public PridalNovyBod As Boolean = False
    Public JeTrasZaklad As Boolean = True
    Public UpanelGrid As uPanelGrid
    Public UpanelMapa As uPanelMapaAzure
    Sub New(lUpanelGrid As uPanelGrid, lUpanelMapa As uPanelMapaAzure)
        UpanelGrid = lUpanelGrid
        UpanelMapa = lUpanelMapa
    End Sub
    Public Overridable Sub NacitajDataDoMapy()

    End Sub

    Public Overridable Sub UlozDataZMapy()

    End Sub

    Public Overridable Sub UkazBodNaTrase()

    End Sub
    ''' <summary>
    ''' Handlers of UdalostGridu run synchronously before this returns.
    ''' </summary>
    Public Sub GridUdalost(v As Integer)
        RaiseEvent UdalostGridu(v)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Detect redundant calls

    ''' <summary>
    ''' The panels are not disposed here, so whoever passed them in keeps ownership.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
#End Region

End Class
