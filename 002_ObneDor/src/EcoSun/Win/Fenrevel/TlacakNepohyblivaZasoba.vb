' Declares the designer-managed part of a partial form class deriving from TlacakEcoSun: its
' component container, its disposal, and the controls it declares WithEvents. The controls are
' checked combo boxes, check boxes, four lookup editors, a calculator editor, a label, and the
' layout items, empty space items and label item that arrange the form. Alongside the controls it
' holds Private fields: an AplikaciaData reference, several Boolean switches and one Decimal
' value, which the class's other members can share. Option Strict Off permits late binding and
' implicit narrowing conversions everywhere in this file.
Option Strict Off

Imports ObneDor.Fw.Data

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakNepohyblivaZasoba
    Inherits TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call (disposing True) releases the container. The finalizer
        ' path (disposing False) skips it, and so does a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs last and in both paths, after the owned components, so the inherited
        ' form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, Handles clauses on these fields attach handlers automatically. Assigning a
    ''' new control to a field detaches the handlers from the old control and attaches them to the
    ''' new one.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxVyberDodavatela As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxVyberSkupKariet As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxVyberSkladov As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckZahrnutAjVI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlVyberSkladov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlVyberSkupKariet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlVyberDodavatela As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditRokDo As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents EditMesiacDo As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents EditRokOd As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents EditMesiacOd As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutMesiacOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutRokOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutMesiacDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutRokDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditIgnorujNulovyDispStav As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemIgnorovatDispStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckZahrnutAjPE As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckZahrnutAjPI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckZahrnutAjVE As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents Label1 As Label
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditIgnorovatUplnePrazdne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemIgnorovatUplnePrazdne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZahrnutAjSPercenomPod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemZahrnutAjPodPercento As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemDoplnitTextPercento As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditIgnorovatKartySnulovymStavom As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSumarnyPrehlad As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemSumarnyPrehlad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemIgnorovatKartySnulovymStavom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZobrazitGrid As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZobrazitGrid As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Class-level Dim declares a Private field. Because the field shares its name with its type,
    ''' an unqualified AplikaciaData inside the class resolves to the field rather than the imported
    ''' type.
    ''' </summary>
    Dim AplikaciaData As ObneDor.Fw.Data.AplikaciaData

    ''' <summary>
    ''' Like every field here, it defaults to False until assigned.
    ''' </summary>
    Dim sumarnyPrehlad As Boolean

    ''' <summary>
    ''' One Dim makes all five fields Boolean, each starting as False.
    ''' </summary>
    Dim zahrnutAjVE, zahrnutAjVI, zahrnutAjPE, zahrnutAjPI, ignorovatUplnePrazdne As Boolean
    ''' <summary>
    ''' Starts at 0 until assigned, since Decimal fields default to zero.
    ''' </summary>
    Dim zahrnutAjSPercentomPohybuMenejAko As Decimal
    Dim ignorovatKartySnulovymStavom As Boolean
End Class
End Namespace
