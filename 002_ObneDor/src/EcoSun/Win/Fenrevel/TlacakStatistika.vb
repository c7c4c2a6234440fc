' Holds the designer-generated half of a form derived from TlacakEcoSun. It declares the editors
' the form uses (checked combo boxes, date editors, radio groups, check boxes and text boxes)
' together with the layout items that place them. Every control is declared WithEvents, so
' handlers in the other half of the partial class can attach with Handles clauses. The class also
' keeps a grid panel, a UnitOfWorkEcoSun and a public NastavenieTlaceZoznamPohybovFADL object, and
' it overrides Dispose to release the designer's component container.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakStatistika
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents CheckedComboEditOrganizacie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layOrganizacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupVyberFADL As ObneDor.Fw.Win.bRadioGroup
    ''' <summary>
    ''' This item and emptySpace2 use the base DevExpress layout types, while the neighbouring items
    ''' use the Fw.Win wrappers.
    ''' </summary>
    Friend WithEvents layVyberFADL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents emptySpace2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNezobrazovatDokladyZeKasy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNezovrazovatDokladyZEKasy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents emptySpace1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditIbaNeuhradene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZoraditPodlaDatumu As Fw.Win.bCheckEdit
    Friend WithEvents layZoraditPodlaDatumu As Fw.Win.bLayoutControlItem
    Friend WithEvents layIbaNeuhradene As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents layDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLinka As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRozvoz As Fw.Win.bTextEdit
    Friend WithEvents layRozvoz As Fw.Win.bLayoutControlItem
    Friend WithEvents layLinka As Fw.Win.bLayoutControlItem
    Friend WithEvents emptySpace3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents emptySpace4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxSklady As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents laySklady As Fw.Win.bLayoutControlItem
    Friend WithEvents emptySpace5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupVyberZGridu As Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents layVyberZGridu As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxTypy As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layTypy As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem

    ''' <summary>
    ''' A class-level Dim is Private by default.
    ''' </summary>
    Dim uPanelGrid As uPanelGrid
    Private lUow As UnitOfWorkEcoSun
    ''' <summary>
    ''' This field is Public, so code outside the form can set or read this settings object
    ''' directly.
    ''' </summary>
    Public VlastnyEditObject As NastavenieTlaceZoznamPohybovFADL

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing. When disposing is False the call comes from
        ' finalization, and managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the inherited form still releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
