Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo

Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPosta
    Inherits Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, so managed
        ' components are released only then. The container stays Nothing when the designer created
        ' no component that needs it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must still run its own cleanup after the designer components, so this call
        ' has to stay last and outside the If.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' This stays Nothing until code assigns it, so every use must come after that assignment.
    ''' </summary>
    Dim podKategoriaXPCollectionSun As XPCollectionSun
    Dim ParentKontakt As tOrganizacia

    'Kvoli detekcii zmeny 
    Dim OldTyp As eTypPosty
    ''' <summary>
    ''' Until it is assigned, this is 0, so a change check run earlier treats any nonzero number as
    ''' changed.
    ''' </summary>
    Dim OldCislo As Integer

    ''' <summary>
    ''' This stays Nothing until assigned, so comparisons against it must allow for Nothing.
    ''' </summary>
    Dim predZodpovedny As tUzivatel

End Class
End Namespace
