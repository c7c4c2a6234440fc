' Declares the per-instance state of a designer-generated edit-detail form derived from
' _frmEditDetail: Guid and Decimal values, Boolean flags, filter criteria, editor references and a
' data collection, each starting at its type's default value.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout.Customization
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ucStyriEditTlacitka
Imports ObneDor.Fw.Win.Utils
Imports System.ComponentModel
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports ObneDor.Fw.Data
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPol
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' Starts as Guid.Empty until something assigns it.
    ''' </summary>
    Private PonuknutaKartaNakupu As Guid
    ''' <summary>
    ''' Starts at 0 for each new form instance.
    ''' </summary>
    Private OldKusy As Decimal
    Private BeziZmenaKarty As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private poslednestlacene As eTlacitko

    Private DateEdit As ObneDor.Fw.Win.bDateEdit

    Private lTypDobropis As ObneDor.Fw.Win.bCheckEdit

    ''' <summary>
    ''' Public and False by default, so outside code can set it before the form uses it.
    ''' </summary>
    Public NastavitPredvolenySklad As Boolean

    ''' <summary>
    ''' Typed as Object, so any use must cast it to its real type.
    ''' </summary>
    Private lXPQueryKarty As Object


    Private polozkaPrePercentoZapozicky As ObneDor.EcoSun.Data.tPol
    Private kartaPrePercentoZapozicky As ObneDor.EcoSun.Data.tKarta

    Private navrhnutePercentoZapozicky As Decimal

    'Hladacie tlacidla
    ''' <summary>
    ''' Fields typed as System.Enum hold a boxed value of any enum type and stay Nothing until
    ''' assigned. Code that reads them has to cast back to the concrete enum and allow for Nothing.
    ''' </summary>
    Protected HladanieNastavenieOdkaz As Integer
    Protected HladanieLayout As String
    Protected Agenda As String


    Public pTextEditPoslCena As bTextEdit

    ''' <summary>
    ''' Both criteria fields are public and stay Nothing until assigned.
    ''' </summary>
    Public CriteriaPreDoklad As DevExpress.Data.Filtering.CriteriaOperator
    Public CriteriaCustom As DevExpress.Data.Filtering.CriteriaOperator
    Private CriteriaCisloPovodnejFA As DevExpress.Data.Filtering.CriteriaOperator
    Protected BeziZmenaObjNaVP As Boolean
    Private BolaZmenenaCenaEllarel As Boolean
    Private ModulSarze As Boolean
    Private ModulVyrobneCisla As Boolean
    Private ModulSkladovePozicie As Boolean
    Private BlokujCenuPriManualnejZmene As Boolean
    Protected Karty As ObneDor.Fw.Data.XPServerCollectionSourceSun
    Private _AktivnyEditCeny As bCalcEditPC
    ''' <summary>
    ''' Public, so callers can read or set it, and Nothing until assigned.
    ''' </summary>
    Public VybranySklad As ObneDor.EcoSun.Data.tSklad
    Private lUzBoloZobrazene As Boolean
    ''' <summary>
    ''' Nullable, so it has three states, and Nothing means no value has been set yet.
    ''' </summary>
    Private _cenaKomponentuVSade As Nullable(Of Boolean)
End Class
End Namespace
