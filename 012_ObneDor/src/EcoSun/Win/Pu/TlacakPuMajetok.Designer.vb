Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPuMajetok
    Inherits TlacakEcoSun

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

    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditVRozsahuObdobi As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EditZaJednoObdobie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutZaJednoObdobie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutVRozsahuObdobi As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SpaceOdDoObdobia As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditVyberZaJednoObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutVyberZaJednoObdobie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditVyberObdobieOd As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutVyberObdobieOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditZahrnutVyradenyMajetok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EditVyberObdobieDo As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutVyberObdobieDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZahrnutVyradenyMajetok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditRokObdobia As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutRokObdobia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditRokObdobi As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutRokObdobi As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LookUpEditRocne As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutGroupObdobie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutGroupRocne As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayouyLookUpRocne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BRadioGroupData As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlGroupZoskupenie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditHs As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditSkupina As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemSkupina As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditUcet As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroupVyber As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditKategoria1 As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemKategoria1 As ObneDor.Fw.Win.bLayoutControlItem
    Private lAplikaciaData As ObneDor.Fw.Data.AplikaciaData

End Class
End Namespace
