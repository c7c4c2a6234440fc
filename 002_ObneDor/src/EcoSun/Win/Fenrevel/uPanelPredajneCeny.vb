' Declares the fields of a designer-generated partial user control built on bXtraUserControl. It
' holds eight calc editors, K1 to K8, each with a layout item named with the same suffix. It also
' holds public fields for a VAT rate and global settings, plus private references to a detail
' form, an IOasisCeny object and a typed collection of tMjPV items.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these editors' events.
    ''' </summary>
    Friend WithEvents BCalcEditK3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditK4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditK5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditK6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditK7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditK8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditK2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditK1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemK1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemK2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemK8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemK7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemK6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemK5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemK4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemK3 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' These are public, so code outside the control can assign them directly.
    ''' </summary>
    Public SadzbaDPH As tDphSadzba
    Public NastaveniaOasis As tNastaveniaOasisGlobal

    ''' <summary>
    ''' These are private, so only code inside this class can reach the detail form, the pricing
    ''' object and the collection.
    ''' </summary>
    Private ofrmEditDetail As _frmEditDetail
    Private oEditObjectKatalog As IOasisCeny

    Private lMJVPServerCollSouSun As XPCollectionSun(Of tMjPV)

End Class
End Namespace
