' Designer-side half of an edit-detail form derived from _frmEditDetail: it disposes the
' designer's component container and declares private selection state, namely an organization, a
' currency, a type value, two item collections and a flag.
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditJednostrannyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from a finalizer, and only if a
        ' container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal always runs, even when no container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private VyberOrganizacia As tOrganizacia
    Private VyberMena As tMena
    Private VyberTyp As tJednostrannyZapocet.eJednostrannyZapocetTyp
    ''' <summary>
    ''' Both collections hold the same tEditPolozka item type.
    ''' </summary>
    Dim xpFA As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka)
    Dim xpDO As XPCollectionSun(Of tJednostrannyZapocet.tEditPolozka)
    Dim AjPredfaktury As Boolean

End Class
End Namespace
