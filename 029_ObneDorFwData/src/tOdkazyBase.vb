' Permission flag structures for read, write and delete, in Boolean and String form, plus a base
' business object that exposes an Oid and loads the current user lazily in its own session.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Public Structure OpravnenieStruc

    Public Property PravaRead As Boolean
    Public Property PravaWrite As Boolean
    Public Property PravaDelete As Boolean

End Structure
Public Structure OpravnenieStringStruc

    Public Property PravaRead As String
    Public Property PravaWrite As String
    Public Property PravaDelete As String

End Structure

''' <summary>
''' NonPersistent keeps XPO from mapping this class to a table of its own.
''' </summary>
<NonPersistent>
Public Class tOdkazyBase
    Inherits XPObjectBase

    Private _AktualnyUzivatel As tUzivatel
    Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub
    <MemberDesignTimeVisibility(False)>
    <ShowInGrid(InGrid.Never)>
    Public Property Oid As Guid
    <DXDisplayName(GetType(XPObjectObneDor), "FwDataRes", "AktualnyUzivatel", "Aktuálny používateľ")>
    Public ReadOnly Property AktualnyUzivatel As tUzivatel
        Get
            ' The user is looked up once in this object's Session, so it belongs to the same unit
            ' of work. If no tUzivatel matches, the field stays Nothing and the search repeats on
            ' the next read.
            If _AktualnyUzivatel Is Nothing Then
                _AktualnyUzivatel = Session.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Oid = ?", oAplikaciaData.AktualnyUzivatel.Oid))
            End If
            Return _AktualnyUzivatel
        End Get
    End Property
End Class
