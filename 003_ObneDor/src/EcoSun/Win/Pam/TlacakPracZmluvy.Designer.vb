Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Pam
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class TlacakPracZmluvy
        Inherits TlacakEcoSun

        'UserControl overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer
        Friend WithEvents BLabel1 As bLabel
        Friend WithEvents BCheckedComboBoxEditPracovnyPomer As bCheckedComboBoxEdit
        Friend WithEvents lciPracovnyPomer As bLayoutControlItem


        Friend WithEvents BDateEditDatumPodpisu As bDateEdit
        Friend WithEvents BDateEditPlatnostStravovania As bDateEdit

        Friend WithEvents lcgStravovanie As bLayoutControlGroup
        Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
        Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
        Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents BDateEditDatum As bDateEdit
        Friend WithEvents BTextEditAdresaPrace As bTextEdit
        Friend WithEvents BTextEditPrevadzka As bTextEdit
        Friend WithEvents lcgVykonPrace As bLayoutControlGroup
        Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
        Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
        Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
        Friend WithEvents EmptySpaceItem4 As EmptySpaceItem
        Friend WithEvents lcgParagraf63 As bLayoutControlGroup
        Friend WithEvents BDateEditZmluvaZoDna As bDateEdit
        Friend WithEvents lciZmluvaZoDna As bLayoutControlItem
        Friend WithEvents BTextEditRozhodnutieCislo As bTextEdit
        Friend WithEvents BTextEditPracovnaPozicia As bTextEdit
        Friend WithEvents lciPracovnaPozicia As bLayoutControlItem
        Friend WithEvents lciRozhodnutieOZmenach As bLayoutControlItem
        Friend WithEvents BCalcEditVyskaOdstupneho As bCalcEdit
        Friend WithEvents BDateEditVypovedDobaKonciDnom As bDateEdit
        Friend WithEvents BDateEditVypovedDobaZacinaDna As bDateEdit
        Friend WithEvents BTextEditVypovednaDoba As bTextEdit
        Friend WithEvents BDateEditPoziciaZrusenaKuDnu As bDateEdit
        Friend WithEvents lciPracovnaPoziciaZrusenaK As bLayoutControlItem
        Friend WithEvents lciVypovednaDoba As bLayoutControlItem
        Friend WithEvents lciZaciatokVypDoby As bLayoutControlItem
        Friend WithEvents lciKoniecVypDoby As bLayoutControlItem
        Friend WithEvents lciVyskaOdstupneho As bLayoutControlItem
        Friend WithEvents EmptySpaceItem6 As EmptySpaceItem
        Friend WithEvents BTextEditCisloZmluvy As bTextEdit
        Friend WithEvents lciCisloZmluvy As bLayoutControlItem
        Friend WithEvents BRadioGroupDomackaTelePraca As bRadioGroup
        Friend WithEvents BTextEditClanokCislo As bTextEdit
        Friend WithEvents lcgDomacaPracaTelepraca As bLayoutControlGroup
        Friend WithEvents lciClanokCislo As bLayoutControlItem
        Friend WithEvents EmptySpaceItem8 As EmptySpaceItem
        Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
        Friend WithEvents EmptySpaceItem9 As EmptySpaceItem
        Friend WithEvents BCalcEditPocetHodin As bCalcEdit
        Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
        Friend WithEvents EmptySpaceItem10 As EmptySpaceItem
        Friend WithEvents BTextEditPracovnePodmienky As bTextEdit
        Friend WithEvents BTextEditHlaseniePoruchy As bTextEdit
        Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
        Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
        Friend WithEvents BTextEditAdresaDomaTelePrace As bTextEdit
        Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
        Friend WithEvents BButtonEditUlozenieXML As bButtonEdit
        Friend WithEvents lciUlozenieXML As bLayoutControlItem
        Friend WithEvents EmptySpaceItem3 As EmptySpaceItem
        Friend WithEvents EmptySpaceItem5 As EmptySpaceItem

        Dim SelectedCollection As XPCollectionSunDisplay
        Dim oSnapHelperEcosun As SnapHelperEcoSunZmluvy
    End Class
End Namespace
