' Declares the controls and per-instance working state of an import form laid out with a layout
' control. The controls are three button editors, four lookup editors, four date editors, three
' check boxes and two simple buttons, each placed through its own layout item, plus several empty
' space items. The state fields hold two XML documents, a namespace manager, an XML helper, a unit
' of work, a text stream writer and several strings and flags. Dispose releases the designer's
' component container and then hands off to the base form.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel

Imports DevExpress.Data.Filtering
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Base.Ef
Imports ObneDor.Fw.Win.bMasterReferenceGrid_DevExpress
Imports ObneDor.Fw.Win.Fw
Imports DevExpress.Utils
Imports ObneDor.Fw.Data
Imports System.Xml
Imports ObneDor.Fw.Win.IE
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Text
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Win.DEv
Imports DevExpress.XtraEditors


Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When the designer hosts no container-based components, components stays Nothing, so the
        ' check avoids a null call. disposing is False when called from a finalizer, where managed
        ' objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form still releases its window handle and child controls
        ' when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As ObneDor.Fw.Win.bSimpleButton
    ''' <summary>
    ''' Root is the top-level group of the layout control, and every layout item below hangs in it.
    ''' </summary>
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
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
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEUmimo As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEUmimo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditFajkaJednotky As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaJednotky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditFajkaNeskladova As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaNeskladova As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumPrichod As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlDatumPrichodu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumSplatnost As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlDatumSplatnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumUctPlnenie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlDatumUctPlnenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDanPlnenie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlDatumDanPlnenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem

    ''' <summary>
    ''' Unlike the fields after it, this one is Public; a class-level Dim is Private, so the rest
    ''' are reachable only inside this class.
    ''' </summary>
    Public lXml As XMLHelper
    Dim xmlDoc As XmlDocument
    ''' <summary>
    ''' A separate XmlDocument instance, so loading one document leaves the other's content
    ''' untouched.
    ''' </summary>
    Dim xmlDoc1 As XmlDocument 'jeste potebuju data Adresar a Fazie
    Dim luow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Dim lSklad As String
    Dim lodkial As String
    Dim lObjektImportu As ObneDor.Fw.Data.XPObjectObneDor
    Dim tempUserDirectory As String
    ''' <summary>
    ''' The Dispose override above releases only the component container. This writer therefore has
    ''' to be flushed and closed by whatever code opens it, or buffered text may not reach the file.
    ''' </summary>
    Dim writerTXT As StreamWriter

    Dim showAfterCreate As Boolean
    ''' <summary>
    ''' XPath queries on prefixed element names need this manager. It should be built from the
    ''' NameTable of the document it queries, with each prefix added before the first query.
    ''' </summary>
    Dim nsMgr As XmlNamespaceManager
End Class
End Namespace
