' Edit page for tSprava messages. InitData binds the Komu data source to the edit control's unit
' of work and gives the priority combo its enum type. When a new message has a parent Oid, the
' command decides how it is prefilled: from a task named in the request, as a reply to a parent
' message, or from a parent task.
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ObneDor.SelneRix.Win


Namespace SelneRix.Web
Partial Public Class tpEditSprava
    Inherits tpEdit

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
    End Sub
    Public Overrides Sub InitData()
        XpoDataSourceKomu.Session = EditControl.uow
        ASPxComboBoxPriorita.TypEnum = GetType(EnumPriorita)
    End Sub

    ''' <summary>
    ''' Does nothing when rodicOid is Nothing, and unknown commands leave obj unchanged. Lookups use
    ''' EditControl.uow, so the assigned references share obj's unit of work.
    ''' </summary>
    Private Sub SetNewObject(ByVal obj As XPObjectObneDor, ByVal rodicOid As String, ByVal lCommand As String) Handles EditControl.SetNewObject
        If rodicOid IsNot Nothing Then
            Select Case lCommand
                Case "VazbaUloha2"
                    ' This case needs a non-null rodicOid but never uses it. The task Oid comes
                    ' from the MainOid request parameter instead, and if that is empty the message
                    ' stays blank.
                    Dim aMainOid As String = Request.Params("MainOid")
                    If Not String.IsNullOrEmpty(aMainOid) Then
                        Dim Uloha As tUloha = EditControl.uow.FindObject(Of tUloha)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid =?", aMainOid))
                        If Uloha IsNot Nothing Then
                            Dim Sprava As tSprava = CType(obj, tSprava)
                            Sprava.Odosielatel = Uloha.Zodpovedny
                            Sprava.Uloha = Uloha
                            Sprava.Pripad = Uloha.Pripad
                        End If
                    End If

                Case "Vezba"
                    ' For a reply, the parent's Oid goes into VezobnaSprava and the roles are
                    ' swapped: a parent sent from A to B gives a new message from B to A.
                    Dim Vezba As tSprava = EditControl.uow.FindObject(Of tSprava)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Vezba IsNot Nothing Then
                        Dim Sprava As tSprava = CType(obj, tSprava)
                        Sprava.VezobnaSprava = Vezba.Oid
                        Sprava.Odosielatel = Vezba.Prijemca
                        Sprava.Prijemca = Vezba.Odosielatel
                        Sprava.Uloha = Vezba.Uloha
                        Sprava.Pripad = Vezba.Pripad
                    End If
                Case "VezbaUloha"
                    ' The task's Zodpovedny sends the message and its Zadal receives it.
                    Dim aUloha As tUloha = EditControl.uow.FindObject(Of tUloha)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid =?", rodicOid))
                    If aUloha IsNot Nothing Then
                        Dim Sprava As tSprava = CType(obj, tSprava)
                        Sprava.Uloha = aUloha
                        Sprava.Odosielatel = aUloha.Zodpovedny
                        Sprava.Prijemca = aUloha.Zadal
                        Sprava.Pripad = aUloha.Pripad
                    End If
            End Select
        End If
    End Sub

End Class
End Namespace
