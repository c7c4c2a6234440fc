' Edit control for a communication number that shares the edit control's unit of work with the
' type data source. When a new object is created under a parent, it also looks up its number type
' from criteria text.
Option Explicit On
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Namespace SelneRix.Web
Public Class tpEditKomunikacneCislo
    Inherits tpEdit

    Private Sub SetNewObject(ByVal obj As XPObjectObneDor, ByVal rodicOid As String, ByVal member As String) Handles EditControl.SetNewObject
        If Not rodicOid Is Nothing Then
            ' Member is parsed as an XPO criteria string; with no matching tTypCisla, FindObject
            ' returns Nothing and TypCisla stays empty.
            CType(obj, ObneDor.EcoSun.Data.tKomunikacneCislo).TypCisla = CType(Me.EditControl.uow, DevExpress.Xpo.Session).FindObject(Of ObneDor.EcoSun.Data.tTypCisla)(CriteriaOperator.Parse(member))
        End If
    End Sub

    Public Overrides Sub InitData()
        ' Sharing the session keeps types picked from the list in the same unit of work as the
        ' edited object.
        Me.XpoDataSourceTyp.Session = Me.EditControl.uow
    End Sub
End Class
End Namespace
