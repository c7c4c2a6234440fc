' Declares the designer-managed fields of a partial form class derived from TlacakEcoSun. Most of
' these fields are numeric calculator editors, each paired with a layout control item in a
' DevExpress layout, along with spacer items and one check editor. Four more fields hold state
' that the class's other parts can share: a filter criteria, an XPO query over tPrikazPolozka, a
' tHS reference and an InfoList. This part only declares these fields, so each one stays Nothing
' until code elsewhere in the class assigns it.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraTreeList.Nodes.Operations
Imports Microsoft.VisualBasic.CompilerServices
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in the other part of the partial class attach to these
    ''' controls through Handles clauses. Renaming a field here breaks those handlers.
    ''' </summary>
    Friend WithEvents LayoutControlItemSocialnyFond As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSpolu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMzdy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciMzdy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSocialnyFond As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdbory As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSOLLATRA As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDDS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZrazky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSocialnaVPP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSocialnaMVPP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDividendy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZdravotne As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciZdravotne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciZpDividendy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciSocialnaMVPP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciSocialnaVPP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciZrazky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciDDS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciSOLLATRA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciOdbory As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciSocialnyFond As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZaloha As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciZaloha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditVsetkoPoHS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' The field is Public, so code outside this class can read or replace the criteria.
    ''' </summary>
    Public lCriteriaBase As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' XPQuery is a LINQ provider, so a query built on this field runs against the data store only
    ''' when it is enumerated.
    ''' </summary>
    Private dc1 As DevExpress.Xpo.XPQuery(Of tPrikazPolozka)

    Private lGenerovaneHS As tHS
    Public lInfoList As ObneDor.Fw.Win.InfoList

End Class
End Namespace
