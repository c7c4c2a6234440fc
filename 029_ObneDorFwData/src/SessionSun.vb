' XPO session that can be built from application data, from an XPO data layer or object layer, or
' from the Sun data layer wrapped by UnitOfWorkSun.GetDataLayer. Only the application-data
' constructor sets AplikaciaData; every other constructor leaves it Nothing.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Public Class SessionSun
    Inherits Session

    Public AplikaciaData As AplikaciaData

    Public ReadOnly Property DataLayerSun() As IDataLayerSun
        Get
            ' CType throws InvalidCastException when the session's data layer does not implement
            ' IDataLayerSun.
            Return CType(DataLayer, IDataLayerSun)
        End Get
    End Property

    Public Sub New(lAplikaciaData As AplikaciaData)
        ' Uses the application's default Sun data layer, wrapped as an XPO data layer, with
        ' nothing to dispose on disconnect.
        Me.New(UnitOfWorkSun.GetDataLayer(lAplikaciaData.DefaultDataLayerSun), Nothing)
        Me.AplikaciaData = lAplikaciaData
    End Sub

    Public Sub New(layer As IDataLayer)
        MyBase.New(layer, Nothing)
    End Sub

    Public Sub New(layer As IDataLayerSun, ParamArray disposeOnDisconnect() As IDisposable)
        MyBase.New(UnitOfWorkSun.GetDataLayer(layer), disposeOnDisconnect)
    End Sub

    Public Sub New(layer As IObjectLayer, disposeOnDisconnect() As IDisposable)
        MyBase.New(layer, disposeOnDisconnect)
    End Sub

End Class
