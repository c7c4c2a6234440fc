' Designer half of the EditKartaKomponent detail-edit form: it disposes the designer container,
' declares the grid, check box and layout items the form shows, and holds fields for a tKarta, a
' filter criteria, an agenda string and tNastaveniaOasisGlobal settings.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditKartaKomponent
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, never from a finalizer, before the
        ' base form disposes.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers use Handles clauses on these controls.
    ''' </summary>
    Friend WithEvents UPanelGridAlternativy As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditFixneMnozstvo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem

    Private KomponentPred As tKarta
    ''' <summary>
    ''' Public, so callers can assign it before showing the form.
    ''' </summary>
    Public CriteriaPreDoklad As DevExpress.Data.Filtering.CriteriaOperator
    Public Agenda As String
    Private NastaveniaOasis As tNastaveniaOasisGlobal

End Class
End Namespace
