' Designer-generated part of a Windows form that lays out two button editors for choosing a folder
' and a file, a third button editor, three document-type lookups, a lookup bound to an XPO
' collection, a check box, and two buttons. Its only method releases the designer's component
' container when the form is disposed. It also declares the form's private state: an XML document,
' an EcoSun unit of work, two strings and an XPO object, all Nothing until assigned.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports System.Xml
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ImportIneXml_LorvezoDen
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is Nothing when the designer added no components, and managed objects must
        ' not be touched when disposing is False, as happens during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the form's own handle and child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As Fw.Win.bSimpleButton
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSubor As Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditSklad As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSklad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditFajkaKatalog As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaKatalog As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BButtonEditSuborPol As Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSuborPol As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEUmimo As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEUmimo As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the form can read or replace the
    ''' helper.
    ''' </summary>
    Public lXml As ObneDor.Fw.Win.XMLHelper
    Private xmlDoc As XmlDocument
    Private luow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private lSklad As String
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor
End Class
End Namespace
