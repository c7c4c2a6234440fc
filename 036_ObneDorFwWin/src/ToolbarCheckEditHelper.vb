' Keeps a single toolbar check box in sync with a Boolean saved as text in the file named by
' Subor, and turns its state into the grid panel's toolbar filter. Init binds the check-box
' repository item; Nacitaj loads VybranyKluc from the file and RestoreControls pushes it into the
' bar editor. Any edit-value change rebuilds CriteriaVyber, which reaches the panel only while
' UplatnitCriteria is set. Uloz writes the current value back.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class ToolbarCheckEditHelper
    Inherits ToolbarHelper

    Public WithEvents RepositoryItemCheckEditVyber As RepositoryItemCheckEdit

    Public Property VybranyKluc As Boolean

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        RepositoryItemCheckEditVyber = CType(BarEditItemVyber.Edit, RepositoryItemCheckEdit)
    End Sub

    Public Overrides Sub Nacitaj()
        Dim lStrFile As String = ObneDor.Fw.Base.Subory.FileToStr(Me.Subor)
        Try
            ' The file text is converted implicitly to Boolean; text that does not convert, such
            ' as an empty file, throws and falls back to False.
            VybranyKluc = lStrFile
        Catch ex As Exception
            VybranyKluc = False
        End Try
        MamNacitane = True
    End Sub

    Public Overrides Sub Uloz()
        ' With no edit value, the value loaded earlier is saved again rather than being lost.
        If DataSpolFun.MaHodnotu(BarEditItemVyber.EditValue) Then
            VybranyKluc = BarEditItemVyber.EditValue
        End If
        ObneDor.Fw.Base.Subory.StrToFile(VybranyKluc.ToString, Me.Subor, False, "")
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        BarEditItemVyber.EditValue = VybranyKluc
    End Sub

    Private Sub BarEditItemVyber_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemVyber.EditValueChanged
        ' Cleared first so that an empty value leaves no criteria from the previous state.
        CriteriaVyber = Nothing
        If DataSpolFun.MaHodnotu(sender.EditValue) Then
            UplatniCriteriaPodlaEditValue(sender.EditValue)
        End If
    End Sub

    Public Overloads Sub UplatniCriteriaPodlaEditValue(check As Boolean)
        NastavCriteria(check)
        If UplatnitCriteria Then
            Panel.NastavCriteriaToolbarVyber()
        End If
    End Sub

    Public Overrides Sub UplatniCriteria(kluc As Object)
        MyBase.UplatniCriteria(kluc)
        ' Assigning EditValue to a new value raises EditValueChanged, which rebuilds the criteria
        ' from it.
        BarEditItemVyber.EditValue = kluc
    End Sub


End Class
