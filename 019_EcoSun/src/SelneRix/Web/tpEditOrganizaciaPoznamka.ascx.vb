' Keeps the tOrganizacia Poznamka value and an HTML editor inside this tab in step. Once the edit
' control builds its edit object, the value is loaded into the editor. Just before the edit object
' is committed, the editor content is written back to Poznamka.
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Web
Public Class tpEditOrganizaciaPoznamka
    Inherits tpEdit

#Region "STR_"
    ''' <summary>
    ''' Both handlers pass this ID to the edit control's helpers, so a wrong ID breaks loading and
    ''' saving alike.
    ''' </summary>
    Private Const STR_UcHtmlEditor = "ucHtmlEditor1"
#End Region

#Region "atributy"

#End Region

#Region "vlastnosti"
#If False Then ' The explicit form of a WithEvents override, which the compiler refuses in source: the two handlers below say Handles instead.
    Public Overloads Overrides Property EditControl() As ucEdit
        Get
            Return MyBase.EditControl
        End Get

        Set(ByVal value As ucEdit)
            'ak uz existuje, tak odpoj zdroj
            If Not MyBase.EditControl Is Nothing Then
                RemoveHandler MyBase.EditControl.PoVytvoreniEditObject, AddressOf EditControl_PoVytvoreniEditObject
                RemoveHandler MyBase.EditControl.PredCommitEditObject, AddressOf Page_PredCommitEditObject
            End If

            MyBase.EditControl = value

            'pripoj zdroj event
            If Not MyBase.EditControl Is Nothing Then
                AddHandler MyBase.EditControl.PoVytvoreniEditObject, AddressOf EditControl_PoVytvoreniEditObject
                AddHandler MyBase.EditControl.PredCommitEditObject, AddressOf Page_PredCommitEditObject
            End If

        End Set
    End Property
#End If


#End Region

#Region "udalosti"

    Private Sub EditControl_PoVytvoreniEditObject() Handles EditControl.PoVytvoreniEditObject
        ' The cast throws InvalidCastException when the edit object is not a tOrganizacia, so this
        ' tab only fits organization edits.
        Me.EditControl.PriradRtfDoHtmlEdit(STR_UcHtmlEditor, CType(CType(Me.EditControl.EditObject, tOrganizacia).Poznamka, String))

    End Sub

    Private Sub Page_PredCommitEditObject() Handles EditControl.PredCommitEditObject
        ' Running before commit lets the object that is committed carry the editor's current text
        ' rather than the value loaded earlier.
        CType(Me.EditControl.EditObject, tOrganizacia).Poznamka = CType(Me.EditControl.DajRtfzHtmlEdit(STR_UcHtmlEditor), String)
    End Sub
#End Region

#Region "metody"
#End Region
End Class
End Namespace
