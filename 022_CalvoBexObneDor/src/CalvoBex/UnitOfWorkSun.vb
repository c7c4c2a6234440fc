' Extends XPO's UnitOfWork so every constructor overload applies the application-wide
' GlobalData.GlobalLockingOption. Disposal empties the identity map before the base class tears
' the session down.
Imports CalvoBex.ObneDor
Imports CalvoBex.ObneDor.System

Namespace Global.CalvoBex
Public Class UnitOfWorkSun
    Inherits DevExpress.Xpo.UnitOfWork


    Private _simpleDataLayer As DevExpress.Xpo.SimpleDataLayer
    Private _p2 As Object

    Public Sub New()
        MyBase.New()
        ' Each overload repeats this assignment after MyBase.New. A new overload needs it too, or
        ' its units fall back to XPO's default locking.
        LockingOption = GlobalData.GlobalLockingOption
    End Sub

    Public Sub New(ByVal dictionary As DevExpress.Xpo.Metadata.XPDictionary)
        MyBase.New(dictionary)
        LockingOption = GlobalData.GlobalLockingOption
    End Sub

    Public Sub New(ByVal layer As DevExpress.Xpo.IDataLayer, ByVal disposeOnDisconnect As IDisposable)
        MyBase.New(layer, disposeOnDisconnect)
        LockingOption = GlobalData.GlobalLockingOption
    End Sub

    Public Sub New(ByVal layer As DevExpress.Xpo.IDataLayer, ByVal ParamArray disposeOnDisconnect As IDisposable())
        MyBase.New(layer, disposeOnDisconnect)
        LockingOption = GlobalData.GlobalLockingOption
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Clearing the cached objects first releases them before the base disposal runs.
        DropIdentityMap()
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
