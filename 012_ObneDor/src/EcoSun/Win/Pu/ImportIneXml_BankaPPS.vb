' Declares the designer-managed half of a DevExpress-based import form: the layout control, its
' items, and the editors, buttons, check box and link label placed in it. It also holds private
' fields for an XML document, a unit of work, a text writer and running values. The controls are
' declared WithEvents, so any method marked Handles on them is wired when the field is assigned.
' Dispose releases the designer's component container before the base form cleans up.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImportIneXml_BankaPPS
    Inherits ObneDor.Fw.Win.bXtraForm

    'Formuláø overrides dispose, aby vyèistil seznam komponent.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, where other managed objects
        ' must not be touched; components stays Nothing if the designer added no container-owned
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs outside the If so the base form releases its own resources on both the Dispose
        ' and the finalizer paths.
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno návrhaøem Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any of these WithEvents fields detaches Handles-based handlers from the old
    ''' control and attaches them to the new one.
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
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEUmimo As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEUmimo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pObjektImportuBanka As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLinkLabelPozrietSubor As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents BLayoutControlItemPozriet As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Unlike the other state fields this one is Public, so code outside the form can read or
    ''' replace it.
    ''' </summary>
    Public lXml As ObneDor.Fw.Win.XMLHelper
    Private xmlDoc As System.Xml.XmlDocument
    Private luow As UnitOfWorkEcoSun
    Private lSklad As String

    Private lodkial As String

    Private lObjektImportu As tBankovyDokladPol
    Private tempUserDirectory As String
    ''' <summary>
    ''' A StreamWriter keeps an open file handle and buffered text until it is flushed or disposed.
    ''' </summary>
    Private writerTXT As System.IO.StreamWriter

    Private showAfterCreate As Boolean

    ''' <summary>
    ''' Decimal keeps summed values exact in base ten; it holds 0 until assigned.
    ''' </summary>
    Private celkomSpolu As Decimal

End Class
End Namespace
