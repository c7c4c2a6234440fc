Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakZoznamPohybovFADL
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckedComboEditOrganizacie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layOrganizacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboEditPrevadzky As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents layPrevadzky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOznaceneX As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layOznaceneX As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupVyberFADL As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents layVyberFADL As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents emptySpace2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNezobrazovatDokladyZeKasy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNezovrazovatDokladyZEKasy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents emptySpace1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditIbaNeuhradene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZoraditPodlaDatumu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZoraditPodlaDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layIbaNeuhradene As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditLinka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRozvoz As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layRozvoz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layLinka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents emptySpace3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents emptySpace4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxSklady As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents laySklady As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents emptySpace5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupVyberZGridu As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents layVyberZGridu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    Private uPanelGrid As ObneDor.Fw.Win.uPanelGrid
    Private lUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Public VlastnyEditObject As NastavenieTlaceZoznamPohybovFADL

End Class
End Namespace
