' Shows the documents (tDokladFS) that belong to a production order inside a uPanelGrid and adds
' actions for the focused document and its Protidoklad. Toolbar buttons and F6/F7 shortcuts open
' bulk-edit dialogs for Sarze or storage positions, then refresh the parent panel's grid.
' ValidaciaSarzi walks every data row and reports the documents whose Sarze-tracked items have no
' Sarze. Delete and edit-form events are routed here, so that certain documents cannot be deleted
' and each document type opens its own edit form.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.bForm

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridDoklVyrobPrikazu
    Inherits uPanelGrid

#Region "Properties"
    ''' <summary>
    ''' Filled only by the constructor that takes a parent panel; the parameterless constructor
    ''' leaves it Nothing.
    ''' </summary>
    Public WithEvents lParentPanel As uPanelGridVyrobnyPrikaz = Nothing

    ''' <summary>
    ''' Returns the focused row only if it is a tDokladFS, and Nothing when no row is focused or the
    ''' row is of another type, so every caller must check for Nothing.
    ''' </summary>
    Public ReadOnly Property Doklad As tDokladFS
        Get
            Dim lRetVal As tDokladFs = Nothing
            If GridView.GetRow(GridView.FocusedRowHandle) IsNot Nothing _
                AndAlso TypeOf GridView.GetRow(GridView.FocusedRowHandle) Is tDokladFs Then

                lRetVal = GridView.GetRow(GridView.FocusedRowHandle)
            End If
            Return lRetVal
        End Get
    End Property
#End Region 'Properties

#Region "Constructors"

    Public Sub New()

        InitializeComponent()

    End Sub
    Public Sub New(pParentPanel As uPanelGridVyrobnyPrikaz)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.lParentPanel = pParentPanel
    End Sub
#End Region

    ''' <summary>
    ''' Returns False if any document, or the Protidoklad of a VI or PI document, fails
    ''' ValidaciaSarziDoklad. pCislaDokladov collects the failing numbers, for example "A1,
    ''' protidoklad: B2, ", which is trimmed to "A1, protidoklad: B2"; it stays empty when every
    ''' document passes.
    ''' </summary>
    Public Function ValidaciaSarzi(ByRef pCislaDokladov As String) As Boolean
        Dim lRetVal As Boolean = True
        pCislaDokladov = String.Empty

        Dim Doklad As tDokladFS
        Dim Protidoklad As tDokladFS
        Dim Pouzil As Boolean
        ' Loops over row handles 0 to RowCount-1; IsDataRow skips group rows so that GetRow is
        ' only cast on data rows.
        For row As Integer = 0 To GridView.RowCount - 1
            If Not GridView.IsDataRow(row) Then
                Continue For
            End If
            Doklad = CType(GridView.GetRow(row), tDokladFS)
            If Doklad Is Nothing Then
                Continue For
            End If
            ' Reloads the document and its related objects before checking, so the result reflects
            ' stored data and not stale cached items.
            CType(Doklad, XPObjectObneDor).DeepReload(False)
            ' Reset for each document, so the flag only marks whether the current document failed.
            Pouzil = False
            If Not ValidaciaSarziDoklad(Doklad) Then
                Pouzil = True
                lRetVal = False
            End If
            If Pouzil Then
                pCislaDokladov = String.Format("{0}{1}, ", pCislaDokladov, Doklad.Cislo)
            End If

            ' Reset again so a failed document does not mark its Protidoklad as failed too.
            Pouzil = False
            Protidoklad = Nothing
            If TypeOf Doklad Is tDokladVI Then
                Protidoklad = CType(Doklad, tDokladVI).Protidoklad
            End If
            If TypeOf Doklad Is tDokladPI Then
                Protidoklad = CType(Doklad, tDokladPI).Protidoklad
            End If
            If Protidoklad IsNot Nothing Then
                CType(Protidoklad, XPObjectObneDor).DeepReload(False)
                If Not ValidaciaSarziDoklad(Protidoklad) Then
                    Pouzil = True
                    lRetVal = False
                End If
                If Pouzil Then
                    pCislaDokladov = String.Format("{0}protidoklad: {1}, ", pCislaDokladov, Protidoklad.Cislo)
                End If
            End If
        Next
        ' Trim removes every leading and trailing comma and space, which drops the separator added
        ' after the last number.
        pCislaDokladov = pCislaDokladov.Trim(", ".ToCharArray())
        Return lRetVal
    End Function

    ''' <summary>
    ''' An item fails when its catalog has MaSarze set and it has no Sarze. Items without SkladKarta
    ''' or Katalog are skipped, and a document with no items passes.
    ''' </summary>
    Private Function ValidaciaSarziDoklad(tDoklad As tDokladFS) As Boolean
        Dim lRetVal As Boolean = True

        For Each Polozka As tPolFS In tDoklad.Polozky
            If Polozka?.SkladKarta?.Katalog Is Nothing Then
                Continue For
            End If

            If Not Polozka.SkladKarta.Katalog.MaSarze Then
                Continue For
            End If

            ' Checking continues after a failure; the result only turns False and never back to
            ' True.
            If Polozka.Sarze.Count = 0 Then
                lRetVal = False
            End If
        Next

        Return lRetVal
    End Function

    ''' <summary>
    ''' Runs before the base panel deletes a row. Setting CancelDelete stops the delete, and
    ''' HlaskaMazania carries the message shown to the user.
    ''' </summary>
    Private Sub uPanelGridDoklVyrobPrikazu_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles MyClass.BeforeDelete
        Dim Doklad As tDoklad = CType(DeleteObject, tDoklad)
        If Doklad Is Nothing Then
            Exit Sub
        End If
        ' Documents with movement-type code 253 are always blocked; other codes fall through with
        ' no change.
        If Doklad.Typ.TypPohybu.Kod = 253 Then
            'prevodky
            HlaskaMazania.Add("Pre prevodky je možné vymazať len príjmové doklady!")
            CancelDelete = True
        Else

        End If
    End Sub

    Private Sub SkladovePozicieHromadnaZmena(pDoklad As tDokladFS)
        ' Opens the dialog only if at least one item's Sklad has ViacnasobneSkladovePozicie on;
        ' otherwise it warns the user and stops.
        If Not pDoklad.Polozky.OfType(Of tPolFS).Where(Function(pol) pol.SkladKarta?.Sklad?.ViacnasobneSkladovePozicie).Any Then
            Info.Vystraha(New String() {"Žiadna položka z dokladu nemá zapnutú evidenciu viacnásobných skladových pozícií!"})
            Exit Sub
        End If
        ' The dialog gets only the document Oid, so it loads the document on its own; ShowDialog
        ' blocks until it closes.
        Dim FormHromadnaZmena As New GridSkladovePozicieDoklad(oAplikaciaWin, FindForm(), pDoklad.Oid)
        FormHromadnaZmena.ShowDialog()

        ' Refreshing afterwards makes changes made in the dialog visible in the parent grid.
        If ParentPanel IsNot Nothing Then
            ParentPanel.RefreshGrid()
        End If
    End Sub

    Private Sub SarzeHromadnaZmena(pDoklad As tDokladFS)
        ' Same guard as for storage positions, but checks MaSarze on each item's catalog.
        If Not pDoklad.Polozky.OfType(Of tPolFS).Where(Function(pol) pol.SkladKarta?.Katalog?.MaSarze).Any Then
            Info.Vystraha(New String() {"Žiadna položka z dokladu nemá zapnutú evidenciu šarží!"})
            Exit Sub
        End If
        Dim FormHromadnaZmena As New GridSarzeDoklad(oAplikaciaWin, FindForm(), pDoklad.Oid)
        FormHromadnaZmena.ShowDialog()

        If ParentPanel IsNot Nothing Then
            ParentPanel.RefreshGrid()
        End If
    End Sub

    Private Sub BarButtonItemZmenaSarziNaDoklade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaSarziNaDoklade.ItemClick
        If Doklad Is Nothing Then
            Exit Sub
        End If

        SarzeHromadnaZmena(Doklad)
    End Sub
    ''' <summary>
    ''' Only PI and VI documents have a Protidoklad here; any other type, or a missing Protidoklad,
    ''' gives a warning instead of opening the dialog.
    ''' </summary>
    Private Sub BarButtonItemZmenaSarziNaProtiDoklade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaSarziNaProtiDoklade.ItemClick
        Dim protiDoklad As tDokladFS = Nothing
        If TypeOf Doklad Is tDokladPI Then
            protiDoklad = CType(Doklad, tDokladPI).Protidoklad
        End If
        If TypeOf Doklad Is tDokladVI Then
            protiDoklad = CType(Doklad, tDokladVI).Protidoklad
        End If
        If protiDoklad Is Nothing Then
            Info.Vystraha(New String() {"Neexistuje protidoklad!"})
            Exit Sub
        End If

        SarzeHromadnaZmena(protiDoklad)
    End Sub

    Private Sub BarButtonItemZmenaPoziciiNaDoklade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaPoziciiNaDoklade.ItemClick
        If Doklad Is Nothing Then
            Exit Sub
        End If

        SkladovePozicieHromadnaZmena(Doklad)
    End Sub
    ''' <summary>
    ''' Same Protidoklad lookup as for Sarze, but opens the storage-position dialog.
    ''' </summary>
    Private Sub BarButtonItemZmenaPoziciiNaProtidoklade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaPoziciiNaProtidoklade.ItemClick
        Dim protiDoklad As tDokladFS = Nothing
        If TypeOf Doklad Is tDokladPI Then
            protiDoklad = CType(Doklad, tDokladPI).Protidoklad
        End If
        If TypeOf Doklad Is tDokladVI Then
            protiDoklad = CType(Doklad, tDokladVI).Protidoklad
        End If
        If protiDoklad Is Nothing Then
            Info.Vystraha(New String() {"Neexistuje protidoklad!"})
            Exit Sub
        End If

        SkladovePozicieHromadnaZmena(protiDoklad)
    End Sub

    ''' <summary>
    ''' F6 and F7 without modifiers act on the focused document, and Ctrl+F6 or Ctrl+F7 act on its
    ''' Protidoklad. Each key works only when its button is visible and enabled, so hidden or
    ''' disabled actions cannot be reached from the keyboard.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control = False And e.Alt = True And e.Shift = False Then
#Region "Ctrl"
        ElseIf e.Control = True And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemZmenaSarziNaProtiDoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaSarziNaProtiDoklade.Enabled Then
                        BarButtonItemZmenaSarziNaProtiDoklade.PerformClick()
                    End If

                Case Keys.F7
                    If BarButtonItemZmenaPoziciiNaProtidoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaPoziciiNaProtidoklade.Enabled Then
                        BarButtonItemZmenaPoziciiNaProtidoklade.PerformClick()
                    End If
            End Select
#End Region
#Region "Ctrl-Alt"
        ElseIf e.Control = True And e.Alt = True And e.Shift = False Then

#End Region
#Region "Shift"
        ElseIf e.Shift = True And e.Control = False And e.Alt = False Then
#End Region
#Region "Ctrl-Shift"
        ElseIf e.Shift = True And e.Control = True And e.Alt = False Then
#End Region
        ElseIf e.Shift = False And e.Control = False And e.Alt = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemZmenaSarziNaDoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaSarziNaDoklade.Enabled Then
                        BarButtonItemZmenaSarziNaDoklade.PerformClick()
                    End If

                Case Keys.F7
                    If BarButtonItemZmenaPoziciiNaDoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaPoziciiNaDoklade.Enabled Then
                        BarButtonItemZmenaPoziciiNaDoklade.PerformClick()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Both edit-form events use UrciEditForm, so opening a document directly or from a link gives
    ''' the same form.
    ''' </summary>
    Private Sub uPanelGridDoklVyrobPrikazu_PredEditFormCreate(EDP As EditDetailParametre) Handles MyClass.PredEditFormCreate
        UrciEditForm(EDP)
    End Sub

    ''' <summary>
    ''' Picks the edit form from the document's runtime type; the first match wins. It sets both
    ''' EDP.TypEditForm and the panel's EditForm, and leaves both unchanged for other types or a
    ''' null object.
    ''' </summary>
    Private Sub UrciEditForm(EDP As EditDetailParametre)
        If EDP.EditObject Is Nothing Then
            Exit Sub
        End If
        If TypeOf EDP.EditObject Is tDokladVE Then
            EDP.TypEditForm = GetType(EditVE)
            EditForm = GetType(EditVE)
            Exit Sub
        End If
        If TypeOf EDP.EditObject Is tDokladPE Then
            EDP.TypEditForm = GetType(EditPE)
            EditForm = GetType(EditPE)
            Exit Sub
        End If
        If TypeOf EDP.EditObject Is tDokladVI Then
            EDP.TypEditForm = GetType(EditVI)
            EditForm = GetType(EditVI)
            Exit Sub
        End If
        If TypeOf EDP.EditObject Is tDokladPI Then
            EDP.TypEditForm = GetType(EditPI)
            EditForm = GetType(EditPI)
            Exit Sub
        End If
    End Sub

    Private Sub uPanelGridDoklVyrobPrikazu_PredEditFormCreateZLinku(EDP As EditDetailParametre) Handles MyClass.PredEditFormCreateZLinku
        UrciEditForm(EDP)
    End Sub

    ''' <summary>
    ''' Deletes through the base panel only when SpolfunOasis.MozemZmazatPIVI allows it for the
    ''' focused document; otherwise nothing happens.
    ''' </summary>
    Public Overrides Sub Vymaz()
        If SpolfunOasis.MozemZmazatPIVI(Doklad) Then
            MyBase.Vymaz()
        End If
    End Sub
End Class
End Namespace
