' XPO unit of work whose every constructor, after the base setup, copies the global locking option
' into LockingOption, so each instance starts with the application-wide locking behaviour;
' changing the global later does not alter instances already created.
Option Explicit On
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports BelreZo

Namespace BelreZo
Public Class UnitOfWorkSun
    Inherits DevExpress.Xpo.UnitOfWork
    ' Use this class to implement a middle layer between the Session and UnitOfWork...

#Region "Ctors"
    Public Sub New()
        MyBase.New()
        LockingOption = GlobalData.GlobalLockingOption
    End Sub
    Public Sub New(ByVal dictionary As XPDictionary)
        MyBase.New(dictionary)
        LockingOption = GlobalData.GlobalLockingOption
    End Sub
    Public Sub New(ByVal layer As IDataLayer, ByVal disposeOnDisconnect As IDisposable)
        MyBase.New(layer, disposeOnDisconnect)
        LockingOption = GlobalData.GlobalLockingOption
    End Sub
    Public Sub New(ByVal layer As IDataLayer, ByVal ParamArray disposeOnDisconnect As IDisposable())
        MyBase.New(layer, disposeOnDisconnect)
        LockingOption = GlobalData.GlobalLockingOption
    End Sub
#End Region
End Class
End Namespace
