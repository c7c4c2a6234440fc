' Defines a tAuditLog subclass whose XPO records are stored in the parent class's table rather
' than a table of their own.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Audit log for SelneRix application
''' </summary>
<Aplikacia(eAplikaciaTyp.SelneRix)>
<MapInheritance(MapInheritanceType.ParentTable)>
Public Class tAuditLogSelneRix
    Inherits tAuditLog
    ''' <summary>
    ''' XPO uses this session constructor to create and load instances; it only passes the session
    ''' to the base class.
    ''' </summary>
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
End Class
End Namespace
