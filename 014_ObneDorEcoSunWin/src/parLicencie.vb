' Declares the controls and private state of the license settings form parLicencie, which derives
' from _parEcoSun and is marked as designer-generated. The CMMS, UTZ and BI license groups each
' get the same five controls: a group check box, a license combo box, a type combo box, a demo
' check box and a button, each placed by its own layout item. The Finstat group adds a check box
' and two text boxes. The remaining private fields hold data objects and two flags.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class parLicencie
    Inherits _parEcoSun

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and the handlers rebind whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents chkCMMSDemo As Fw.Win.bCheckEdit
    Friend WithEvents ComboBoxCMMSTyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents ComboBoxCMMSLic As Fw.Win.bImageComboBoxEdit
    Friend WithEvents chkGrCMMS As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonCMMS As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem48 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem47 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem49 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem46 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVtzDemo1 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkUtzDemo As Fw.Win.bCheckEdit
    Friend WithEvents ComboBoxUTZTyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSimpleButtonUTZ As Fw.Win.bSimpleButton
    Friend WithEvents ComboBoxUTZLic As Fw.Win.bImageComboBoxEdit
    Friend WithEvents chkGrUTZ As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem50 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem51 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem52 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem53 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem54 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkGrBI As Fw.Win.bCheckEdit
    Friend WithEvents ComboBoxBILic As Fw.Win.bImageComboBoxEdit
    Friend WithEvents ComboBoxBITyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents chkBIDemo As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonBI As Fw.Win.bSimpleButton
    ''' <summary>
    ''' These five layout items use the DevExpress LayoutControlItem type directly, while the CMMS
    ''' and UTZ groups use the Fw.Win bLayoutControlItem wrapper.
    ''' </summary>
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The Finstat check box, its two key text boxes, the separator and the empty-space items make
    ''' up the Finstat section of the layout.
    ''' </summary>
    Friend WithEvents chkGrFinstat As Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BLayoutControlItemFinstat As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditFinstatPrivatnyKluc As Fw.Win.bTextEdit
    Friend WithEvents BTextEditFinstatApiKluc As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Starts as False, the default for a Visual Basic Boolean field.
    ''' </summary>
    Private Loaded As Boolean

    ''' <summary>
    ''' These reference fields stay Nothing until assigned, so code that reads them must run after
    ''' they are set.
    ''' </summary>
    Private lNastvenaOrganizacia As tOrganizacia
    Private uow As UnitOfWorkEcoSun

    Private _xpcLicencie As XPCollectionSun(Of tLicencie)
    Private aplikaciadata As AplikaciaDataEcosun
    Private lText_XML As WinLicencie

    ''' <summary>
    ''' Starts as False, like Loaded.
    ''' </summary>
    Private uzNastartoval As Boolean
End Class
