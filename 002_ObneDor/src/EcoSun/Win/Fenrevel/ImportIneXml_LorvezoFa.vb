' Declares the designer-side half of an import form built on bXtraForm: the layout control with
' its items, two button edits, a third button edit, a lookup editor, a check box, three
' document-type lookup editors, and import and cancel buttons. It also holds the private state the
' form keeps between calls: an XML helper and document, a unit of work, strings, an import object,
' a temp directory path, a text writer and a show-after-create flag.
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImportIneXml_LorvezoFa
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the managed path, when disposing is True, releases the designer's container; the
        ' Nothing check covers a form that never created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every path, whether or not components existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSubor As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSklad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditFajkaKatalog As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaKatalog As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BButtonEditSuborPol As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSuborPol As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The three document-type lookups share one editor type, each placed by its own layout item.
    ''' </summary>
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEUmimo As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEUmimo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem

    ''' <summary>
    ''' Public, so code outside the form can reach this helper directly.
    ''' </summary>
    Public lXml As ObneDor.Fw.Win.XMLHelper
    Private xmlDoc As Global.System.Xml.XmlDocument
    Private luow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private lSklad As String
    Private lodkial As String


    Private lObjektImportu As ObneDor.Fw.Data.XPObjectObneDor
    Dim tempUserDirectory As String

    ''' <summary>
    ''' Dispose above releases only components, so it does not close this writer.
    ''' </summary>
    Dim writerTXT As System.IO.StreamWriter

    Private showAfterCreate As Boolean
End Class
End Namespace
