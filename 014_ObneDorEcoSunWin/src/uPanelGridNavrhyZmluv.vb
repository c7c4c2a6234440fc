' Turns the focused contract proposal into a new contract, and filters the grid by whether rows
' are amendments. The generate button copies the proposal's properties, collections and items into
' a new tZmluva in the panel's Uow, links the two records by Oid both ways, and opens the contract
' editor on that same Uow. Changes are committed only when the editor closes with OK, and the grid
' then reloads. VyberDodatkyHelper sets the toolbar check filter and keeps a copy of it.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars

Public Class uPanelGridNavrhyZmluv
    Inherits uPanelGrid


    Dim Dodatok As tZmluvaNavrh

    Public ReadOnly Property FocusedZmluva As Data.tZmluvaBase
        Get
            Return FocusedObject
        End Get
    End Property


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public VyberDodatky As VyberDodatkyHelper

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerovatZmluvu.ItemClick

        If FocusedZmluva IsNot Nothing Then

            ' A proposal whose NavrhZmluva is already set has a contract; only an empty link lets
            ' a new one be generated.
            If FocusedZmluva.NavrhZmluva.IsEmpty Then


                Dim eParametre As New EditDetailParametre
                Dim lZmluva As New tZmluva(Uow)
                Dim lPolozka As tZmluvaPolozka = Nothing

                lZmluva.Oid = Guid.NewGuid

                lZmluva.ImportPropertyFrom(FocusedZmluva)
                lZmluva.Datum = Now()
                lZmluva.PlatnaOd = Now()
                lZmluva.Cislo = FocusedZmluva.Cislo
                lZmluva.Nazov = FocusedZmluva.Nazov

                lZmluva.ImportCollectionFrom(FocusedZmluva)


                With lZmluva.PolozkyNavrhu

                    ' Loops over a snapshot of the items and skips any already in PolozkyNavrhu,
                    ' so none is added twice; each added item is a copy with its Zmluva cleared.
                    For Each lPolozkaNavrhu As tZmluvaPolozka In New ArrayList(FocusedZmluva.Polozky)

                        If .BaseIndexOf(lPolozkaNavrhu) = -1 Then

                            lPolozka = lPolozkaNavrhu.Kopia

                            lPolozka.Zmluva = Nothing

                            .Add(lPolozka)

                        End If

                    Next

                End With

                ' The links are set before the dialog, so they sit in the shared Uow and are saved
                ' only by the commit on OK.
                FocusedZmluva.NavrhZmluva = lZmluva.Oid
                lZmluva.NavrhZmluva = FocusedZmluva.Oid

                eParametre.EditMod = EditMod.Zaznam
                eParametre.Uow = Uow
                ' The editor works in this panel's Uow rather than its own.
                eParametre.UseMyUow = False
                eParametre.EditObject = lZmluva
                eParametre.AplikaciaWin = oAplikaciaWin
                eParametre.ParentObject = Nothing

                With New EditZmluva(eParametre)
                    .ShowDialog()
                    If .DialogResult = DialogResult.OK Then
                        Uow.CommitChanges()
                    End If
                    .Dispose()
                End With

                RefreshGrid()
            Else
                If FocusedZmluva?.NavrhZmluva.IsNotEmpty Then
                    Info.Oznam(My.Resources.Pro_uPanelGridNavrhyZmluv_NavrhZmluvyUzMaVygenerovanuZmluvu)
                End If
            End If

        End If

    End Sub
End Class

Public Class VyberDodatkyHelper
    Inherits ToolbarCheckEditHelper

    Public OdlozenaKopiaFiltra As DevExpress.Data.Filtering.CriteriaOperator
    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)

    End Sub

    Public Overrides Sub NastavCriteria(check As Boolean)

        MyBase.NastavCriteria(check)

        ' Checked shows all rows; unchecked keeps only rows whose DodatokKuZmluve is null, via the
        ' criteria text "isnull(DodatokKuZmluve)".
        If check Then
            Me.CriteriaVyber = Nothing
        Else
            Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("isnull({0})", NameOf(tZmluva.DodatokKuZmluve)))
        End If

        Me.OdlozenaKopiaFiltra = Me.CriteriaVyber

    End Sub
End Class
