' Designer-side half of a partial form derived from bXtraFormEcoSun: it declares the layout items,
' editors, a bTimer and a read-only toggle button edit as WithEvents fields, holds private state
' for the form, and disposes the designer component container before handing off to the base
' Dispose.
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormRozrabkaZalletec
    Inherits bXtraFormEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "WINDOWS FORM DESIGNER CODE"

    ''' <summary>
    ''' WithEvents lets handlers in the other half of the partial class attach to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents UPanelGridPolozky As uPanelGridPolFS
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents DotykPodskupina As bDotykSkupina
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditCislo As bTextEdit
    Friend WithEvents BLayoutControlItemCislo As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTimerVaha As bTimer
    Friend WithEvents BButtonEditPrepinacReadOnlyVahaAktualna As bButtonEditPrepinacReadOnly
    Friend WithEvents BLayoutControlItemVahaAktualna As bLayoutControlItem
#End Region

    Private Profil As tDotykProfil
    Private EditDoklad As tDokladPI
    ''' <summary>
    ''' ReadOnly means Uow can be set only here or in a constructor, so the form keeps one unit of
    ''' work for its whole lifetime.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private EditObal1 As tKartaObal
    Private EditObal2 As tKartaObal
    Private EditObal3 As tKartaObal
    Private _EditKarta As tKartaSkladova
    Private _EditSarza As tKartaStavSarza
    ''' <summary>
    ''' Decimal keeps the two sums exact in base ten, unlike Double.
    ''' </summary>
    Private _VahaAktualna As Decimal
    Private _VahaCelkom As Decimal
    Private _TypDokladu As tDokladTyp

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True; components stays Nothing if the
        ' designer never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so that the base form cleans up after this form's own
        ' components are gone.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
