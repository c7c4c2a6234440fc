' Declares the designer-managed part of the parEFaktura form, which derives from _parEcoSun. It
' holds the layout items, editors and the button for the automatic import/receipt block and the
' automatic sending block, plus an approval-type lookup and several spacer items. Because the
' fields are declared WithEvents, other parts of the class can attach handlers to them with
' Handles clauses. Below the controls sit private state fields: a lookup unit of work, a settings
' object, Boolean flags and an Id/Secret tuple.
#Region " IMPORTS "
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout


Imports ObneDor.Fw.Base
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class parEFaktura
    Inherits _parEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each lay* item is a bLayoutControlItem that places one editor in the form's layout, so
    ''' showing, hiding or moving a setting means working with the lay* item rather than the editor
    ''' alone.
    ''' </summary>
    Friend WithEvents layAutoImportNazovPolozkyPodlaXml As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoPrijatieImportIntervalMinut As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoImportKartyHladatPodlaCislaKartyPartnera As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layVytvoritUlohuPrijatiaAImportu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' This button sits in layVytvoritUlohuOdosielania further down, just as
    ''' layVytvoritUlohuPrijatiaAImportu hosts the matching control for the import block.
    ''' </summary>
    Friend WithEvents btnVytvoritUlohuOdosielania As ObneDor.Fw.Win.bSimpleButton
    ''' <summary>
    ''' Each editor in this run has a layAutoOdosielanie* layout item below with the same suffix, so
    ''' renaming one side should rename its partner to keep the pairing visible.
    ''' </summary>
    Friend WithEvents BTimeEditAutoOdosielanieCas As ObneDor.Fw.Win.bTimeEdit
    Friend WithEvents BCheckEditAutoOdosielanieCisloKarty As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAutoOdosielaniePrilohyDokladu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAutoOdosielaniePrepisatDatumVystavenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAutoOdosielaniePosunutSplatnost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSpinEditAutoOdosielaniePocetDni As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BCheckEditAutoOdosielaniePreddavkoveFaktury As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAutoOdosielanieFaktury As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layAutoOdosielanieFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoOdosielaniePreddavkoveFaktury As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoOdosielaniePocetDni As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoOdosielaniePrepisatDatumVystavenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoOdosielaniePosunutSplatnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoOdosielaniePrilohyDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoOdosielanieCisloKarty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layAutoOdosielanieCas As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layVytvoritUlohuOdosielania As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The numbered BEmptySpaceItem fields are fillers that only shape spacing, so removing one
    ''' changes the layout but no behaviour declared here.
    ''' </summary>
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem17 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem18 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem19 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Unlike the numbered fillers, these spacer items have descriptive names, which lets code in
    ''' the class address them individually.
    ''' </summary>
    Friend WithEvents BEmptySpaceItemLinkWebinar As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemLinkDokumentacia As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem20 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem21 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem22 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemSkontrolujCiSomRegistrovany As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemZaregistrujeteMaPrveho As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' The lookup editor is shown through layTypSchvalovania and has its own named spacer,
    ''' BEmptySpaceItemTypSchvalovania.
    ''' </summary>
    Friend WithEvents BLookUpEditTypSchvalovania As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layTypSchvalovania As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemTypSchvalovania As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem23 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemCennik As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemFaQ As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemLinkPrezentacia As ObneDor.Fw.Win.bEmptySpaceItem

#Region " PARAMETRE "
    '******************************************************************************************************
    Private LookupUow As UnitOfWorkEcoSun

    ''' <summary>
    ''' The settings object is private to this form part; its type comes from the EcoSun data layer
    ''' imported above.
    ''' </summary>
    Private SchvalovanieNastavenia As tNastaveniaEcoSunGlobal
    ''' <summary>
    ''' As Visual Basic Boolean fields, these flags start as False until code in the class sets
    ''' them.
    ''' </summary>
    Private AktualizujemSchvalovanie As Boolean
    Private ObnovujemLayoutSchvalovania As Boolean
    Private ObnovaSchvalovaniaNaplanovana As Boolean
    Private ObnovitDemoTlacidloPoLayoutu As Boolean
    ''' <summary>
    ''' A named value tuple with both members typed String; until assigned, Id and Secret are both
    ''' Nothing.
    ''' </summary>
    Private ZobrazeneDemoPoverenia As (Id As String, Secret As String)
    ''' <summary>
    ''' Like the other flags, this starts as False.
    ''' </summary>
    Private TrebaObnovitDemoPoverenia As Boolean
    '******************************************************************************************************

#End Region

#Region " PARAMETRE - POUZIVATELSKE "
    '******************************************************************************************************

    '******************************************************************************************************
#End Region

End Class
