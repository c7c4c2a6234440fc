' An edit tab with no members of its own: everything it does comes from tpEdit.
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Web
Public Class tpEditOrganizacnaJednotka
    Inherits tpEdit

#Region "STR_"
#End Region

#Region "atributy"

#End Region

#Region "vlastnosti"


#End Region

#Region "udalosti"

#End Region

#Region "metody"
#End Region


End Class
End Namespace
