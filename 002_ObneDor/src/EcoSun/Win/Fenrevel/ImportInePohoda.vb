' Declares the controls laid out on a form derived from bXtraForm, plus the instance state its
' code shares: an XML helper and document, a unit of work, a text writer, accumulated strings and
' counters, a source object and a list of string pairs. Dispose releases the designer component
' container before handing off to the base form's cleanup.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data.xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports System.Xml
Imports System.IO
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ImportInePohoda
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, because a finalizer call
        ' must not touch other objects; components stays Nothing when the designer created no
        ' disposable components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in every case and comes last, so the form's own cleanup follows
        ' the release of its components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new control to one of
    ''' these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BButtonEditAdresar As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonImport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSubor As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLayoutControlItemSubor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditKarta As ObneDor.Fw.Win.bSearchLookUpEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu1 As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu11 As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckHSpodlaSPZ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemHS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelDragAndDrop As ObneDor.Fw.Win.bLabel
    Friend WithEvents layDragAndDrop As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZaokruhlovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents Zaokrúhľovať As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNehladatPodlaVS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNehladatPodlaVS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZaokruhlovatCZK As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents ZaokrúhľovaťCZK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuPDP As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypPDP As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the form can read or replace this
    ''' helper.
    ''' </summary>
    Public lXml As XMLHelper
    Private luow As UnitOfWorkEcoSun

    Private writerTXT As System.IO.StreamWriter
    Private xmlDoc As XmlDocument
    ''' <summary>
    ''' These strings start as Nothing, so code that appends to them must allow for that first
    ''' value.
    ''' </summary>
    Private zoznamICO As String
    ''' <summary>
    ''' Integer fields start at 0 for each new form instance, so counts begin from zero without
    ''' explicit initialization.
    ''' </summary>
    Private pocetpol As Integer
    Private zoznamFAK As String
    Private Sped_aura As Integer
    Private lodkial As String

    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Each entry is a pair of strings; the list itself is Nothing until some code creates it, so
    ''' adding to it before then would throw.
    ''' </summary>
    Private ZoznamSuborovPreHromadnyImport As List(Of ValueTuple(Of String, String))
    Private lCisloPovodnejFaktury As String

End Class
End Namespace
