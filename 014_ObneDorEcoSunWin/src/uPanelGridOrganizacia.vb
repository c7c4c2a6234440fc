' Designer-side part of a grid panel built on uPanelGrid. It declares toolbar items, a
' checked-combo repository editor and public slots for a second grid and a helper. Its controls
' are built when the constructor calls InitializeComponent, and the component container is
' released on disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelGridOrganizacia
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose and only once the container
        ' exists; the finalizer path skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is disposed in both cases, so inherited cleanup still runs.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItemKontrolaBU As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemFinstatZakladneUdaje As DevExpress.XtraBars.BarButtonItem

    Public GridOrganizaciaDuplicity As GridOrganizaciaN

    Public VyberNeplatni As VyberNeplatniHelper

    ''' <summary>
    ''' Field initializers run before the constructor body, so this editor already exists when
    ''' InitializeComponent runs.
    ''' </summary>
    Public WithEvents RepositoryCheckedComboBox As New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit

#Region "Variables"
    Dim m_checkItems As List(Of Integer)

#End Region


#Region "Events"

    Public Event Priebeh As PriebehEventHandler

    ''' <summary>
    ''' Overridden auto-property, so this panel starts with the flag False.
    ''' </summary>
    Public Overrides Property ExportImport As Boolean = False

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
