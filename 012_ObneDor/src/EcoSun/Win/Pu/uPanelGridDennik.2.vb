' Shows a grid of journal (Dennik) rows for one of several modes, and describes its filter bar.
' Setting RezimDennika picks a fixed filter criterion; Davka and JeVysledokGenerovania derive from
' that mode. PredInit reads Davka, so the mode should be set before initialisation runs.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Data


Namespace EcoSun.Win.Pu
Partial Public Class uPanelGridDennik
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Property RezimDennika As eRezimDennika
        Get
            Return _RezimDennika
        End Get
        Set(value As eRezimDennika)
            ' Each mode sets FixCriteria. Any mode not named here gets unposted rows (Zauctovane
            ' False) with ObdobieMesiac other than 13.
            _RezimDennika = value
            If _RezimDennika = eRezimDennika.Dennik Then
                Me.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DennikDoklad.Zauctovane=? and DennikDoklad.ObdobieMesiac<>?", True, 13)
            ElseIf _RezimDennika = eRezimDennika.UztvaraciaDavka Then
                Me.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DennikDoklad.ObdobieMesiac=?", 13)
            ElseIf _RezimDennika = eRezimDennika.VygenerovanaDavka Then
                ' CisloDavky is read only when the mode is set. A later change to it does not
                ' update the filter unless the mode is assigned again.
                Me.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Davka=?", Me.CisloDavky)
            Else
                Me.FixCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("DennikDoklad.Zauctovane=? and DennikDoklad.ObdobieMesiac<>?", False, 13)
            End If
        End Set
    End Property

    Public ReadOnly Property Davka As Boolean
        Get
            ' True for every mode except Dennik and UztvaraciaDavka. For example,
            ' VygenerovanaDavka gives True.
            Return (Not Me.RezimDennika = eRezimDennika.Dennik) And (Not Me.RezimDennika = eRezimDennika.UztvaraciaDavka)
        End Get
    End Property

    Private ReadOnly Property JeVysledokGenerovania As Boolean
        Get
            Return Me.RezimDennika = eRezimDennika.VygenerovanaDavka OrElse Me.RezimDennika = eRezimDennika.KontrolnaDavka
        End Get
    End Property

    Public ReadOnly Property EditDennik As tDennik
        Get
            ' Gives Nothing when no row is focused.
            Dim oDennik As tDennik = Me.FocusedObject
            If Not oDennik Is Nothing Then
                Return oDennik
            End If
            Return Nothing
        End Get
    End Property

    Friend ReadOnly Property GenDavPriamoDoDennika() As Boolean
        Get
            Dim oApp As ObneDor.EcoSun.Data.AplikaciaDataEcosun = Me.oAplikaciaData
            Return oApp.Nastavenia.GlobalPu.GenDavPriamoDoDennika
        End Get
    End Property

    Public Overrides Function filterPanelPopis() As String
        ' Joins the hints of the five filter bar items, each as a label and value followed by a
        ' tab.
        Dim sPopis As String = String.Empty
        sPopis += " Obdobie: " & BarEditItemObdobie.Hint.ToString() & Chr(9)
        sPopis += " Agenda: " & BarEditItemAgenda.Hint.ToString() & Chr(9)
        sPopis += " Modul: " & BarEditItemModul.Hint.ToString() & Chr(9)
        sPopis += " Druh dokladu: " & BarEditItemDruhDok.Hint.ToString() & Chr(9)
        sPopis += " Používateľ: " & BarEditItemUzivatel.Hint.ToString() & Chr(9)
        Return sPopis
    End Function

    Public Overrides Sub PredInit()
        ' Base initialisation runs first, so the caption and validation settings below take effect
        ' after the base setup.
        MyBase.PredInit()
        BarButtonItemCopy.Caption = "Kópia aktuálneho dokladu"

        gv = GridView

        If Davka Then MyBase.Uow.ZobrazovatValidaciuVGride = True
    End Sub


End Class
End Namespace
