' Declares the designer-generated side of an import form: its layout control and groups, buttons,
' file and directory editors, lookups and check boxes, plus a few private working fields and five
' groups of integer index constants. Controls are declared WithEvents, so any method declared with
' a Handles clause on one of them is bound to that control's events. The only method, Dispose,
' releases the designer component container before handing off to the base form. Each constant
' group numbers one record layout from zero with no gaps.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Elcomm
Imports DevExpress.XtraEditors
Imports DevExpress.Office.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet.Import.OpenXml
Imports DevExpress.XtraRichEdit.DocumentFormat
Imports System.IO.Compression
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Windows.Forms.Design
Imports DevExpress.CodeParser
Imports DevExpress.Office

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImportIneCsv_Pelmevex
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on the explicit Dispose path; during finalization
        ' (disposing False) managed objects are left alone. A form that never created components
        ' has Nothing here, and the check skips it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This is called unconditionally and last, so the base form still tears down its own
        ' resources whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means handlers with Handles clauses follow the field: assigning a different
    ''' control to it moves those handlers to the new instance. Friend keeps these controls
    ''' reachable from anywhere in the assembly, not just this class.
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
    Friend WithEvents BSimpleButtonSplatnost As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemFIFO As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuEU As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuEU As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The warehouse lookup uses bLookUpEditXpc, a different type from the bLookUpEdit used for the
    ''' three document-type lookups, so their members may not match.
    ''' </summary>
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditFajkaKatalog As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemFajkaKatalog As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypDokladuPokladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemTypDokladuPokladna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDobropisy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layDobropisy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditImportV2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layV2 As ObneDor.Fw.Win.bLayoutControlItem


    ''' <summary>
    ''' Dim at class level makes these fields Private. The strings and lObjektImportu start as
    ''' Nothing, and stay that way until something assigns them, so any reader must allow for that.
    ''' </summary>
    Dim opakovane As String
    Dim lOdkialVECP As String   ' odkiaľ sa volá
    Dim lObjektImportu As XPObjectObneDor
    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As String


    ''' <summary>
    ''' Consecutive zero-based indexes 0 to 11 give twelve positions for the cenPon layout, so
    ''' reading index_cenPon_splatnost needs a collection of at least 12 elements. Each value is a
    ''' compile-time constant, so changing one moves every use in the class at once.
    ''' </summary>
    Private Const index_cenPon_cisloCP As Integer = 0
    Private Const index_cenPon_ICO As Integer = 1
    Private Const index_cenPon_nazovOrg As Integer = 2
    Private Const index_cenPon_datum As Integer = 3
    Private Const index_cenPon_cisloKarty As Integer = 4
    Private Const index_cenPon_nazovKarty As Integer = 5
    Private Const index_cenPon_cena As Integer = 6
    Private Const index_cenPon_MJ As Integer = 7
    Private Const index_cenPon_mnozstvo As Integer = 8
    Private Const index_cenPon_cisloObj As Integer = 9
    Private Const index_cenPon_poznamka As Integer = 10
    Private Const index_cenPon_splatnost As Integer = 11

    ''' <summary>
    ''' The VI layout runs 0 to 12 with no gaps, which is thirteen positions. Its last one,
    ''' index_VI_poznamka, needs at least 13 elements.
    ''' </summary>
    Private Const index_VI_cisloVI As Integer = 0
    Private Const index_VI_datum As Integer = 1
    Private Const index_VI_org As Integer = 2
    Private Const index_VI_cisloKarty As Integer = 3
    Private Const index_VI_typKod As Integer = 4
    Private Const index_VI_nazovKarty As Integer = 5
    Private Const index_VI_mnozstvo As Integer = 6
    Private Const index_VI_MJ As Integer = 7
    Private Const index_VI_predajnaCena As Integer = 8
    Private Const index_VI_dphPercento As Integer = 9
    Private Const index_VI_celkomBezDph As Integer = 10
    Private Const index_VI_cisloObj As Integer = 11
    Private Const index_VI_poznamka As Integer = 12

    ''' <summary>
    ''' The dobropisy layout runs 0 to 16, which is seventeen positions, and
    ''' index_dobropisy_celkomBezDph is the highest.
    ''' </summary>
    Private Const index_dobropisy_typ As Integer = 0
    Private Const index_dobropisy_poradoveCislo As Integer = 1
    Private Const index_dobropisy_firma As Integer = 2
    Private Const index_dobropisy_ico As Integer = 3
    Private Const index_dobropisy_datumDanPln As Integer = 4
    Private Const index_dobropisy_datumVystavenia As Integer = 5
    Private Const index_dobropisy_datumSplatnosti As Integer = 6
    Private Const index_dobropisy_cisloObj As Integer = 7
    Private Const index_dobropisy_cisloFa As Integer = 8
    Private Const index_dobropisy_cisloKarty As Integer = 9
    Private Const index_dobropisy_katalogoveCislo As Integer = 10
    Private Const index_dobropisy_nazovKarty As Integer = 11
    Private Const index_dobropisy_mnozstvo As Integer = 12
    Private Const index_dobropisy_mj As Integer = 13
    Private Const index_dobropisy_cenaBezDph As Integer = 14
    Private Const index_dobropisy_dphPercento As Integer = 15
    Private Const index_dobropisy_celkomBezDph As Integer = 16

    ''' <summary>
    ''' PIPEv2 also spans 0 to 16 (seventeen positions) but orders them differently from dobropisy.
    ''' For example, position 0 is index_PIPEv2_cisloOrg here but index_dobropisy_typ there, so
    ''' indexes from one group must not be used on another layout.
    ''' </summary>
    Private Const index_PIPEv2_cisloOrg As Integer = 0
    Private Const index_PIPEv2_cisloDL As Integer = 1
    Private Const index_PIPEv2_cisloFA As Integer = 2
    Private Const index_PIPEv2_ico As Integer = 3
    Private Const index_PIPEv2_icdph As Integer = 4
    Private Const index_PIPEv2_nazovOrg As Integer = 5
    Private Const index_PIPEv2_datum As Integer = 6
    Private Const index_PIPEv2_cisloKarty As Integer = 7
    Private Const index_PIPEv2_nazovKarty As Integer = 8
    Private Const index_PIPEv2_mnozstvo As Integer = 9
    Private Const index_PIPEv2_mj As Integer = 10
    Private Const index_PIPEv2_cenaBezDph As Integer = 11
    Private Const index_PIPEv2_dphPercento As Integer = 12
    Private Const index_PIPEv2_celkomBezDph As Integer = 13
    Private Const index_PIPEv2_cisloObj As Integer = 14
    Private Const index_PIPEv2_poznamka As Integer = 15
    Private Const index_PIPEv2_sklad As Integer = 16


    ''' <summary>
    ''' VEv2 is the widest layout, 0 to 24, which is twenty-five positions. Its names at 0 through
    ''' 16 largely follow the order of the dobropisy group (typ, number, organisation, ico, three
    ''' dates, order, invoice, card, catalogue number, name, quantity, unit, price, VAT percent,
    ''' total), and 17 through 24 add eight more, so a record needs at least 25 elements to reach
    ''' index_VEv2_porc.
    ''' </summary>
    Private Const index_VEv2_typ As Integer = 0
    Private Const index_VEv2_poradCisloAkaCisloDL As Integer = 1
    Private Const index_VEv2_nazovOrg As Integer = 2
    Private Const index_VEv2_ico As Integer = 3
    Private Const index_VEv2_datumDanPln As Integer = 4
    Private Const index_VEv2_datumVystav As Integer = 5
    Private Const index_VEv2_datumSplatn As Integer = 6
    Private Const index_VEv2_cisloObj As Integer = 7
    Private Const index_VEv2_cuskiFa As Integer = 8
    Private Const index_VEv2_cisloKarty As Integer = 9
    Private Const index_VEv2_katalogoveCislo As Integer = 10
    Private Const index_VEv2_nazovKarty As Integer = 11
    Private Const index_VEv2_mnozstvo As Integer = 12
    Private Const index_VEv2_mj As Integer = 13
    Private Const index_VEv2_cenBezDph As Integer = 14
    Private Const index_VEv2_dphPercento As Integer = 15
    Private Const index_VEv2_celkomBezDph As Integer = 16
    Private Const index_VEv2_poznamka As Integer = 17
    Private Const index_VEv2_info As Integer = 18
    Private Const index_VEv2_poznamka2 As Integer = 19
    Private Const index_VEv2_cislo As Integer = 20
    Private Const index_VEv2_nazovx As Integer = 21
    Private Const index_VEv2_popis As Integer = 22
    Private Const index_VEv2_popis2 As Integer = 23
    Private Const index_VEv2_porc As Integer = 24


End Class
End Namespace
