' Builds and prints a report for the tPokladnicnyDokladPol behind the focused tSaldoPol row of the
' print panel's grid. On load, a radio group for choosing a summary or itemized layout appears
' only when the tree node's parent index is 110 and the parent panel's focused tDokladFS has a
' movement type code listed in PokladnicneTypyDokladuFS. Tlac resolves the line (falling back to
' sibling items of the same Saldo), fills MainCollection, then picks the layout from the parent
' index and the chosen variant; ChcemPridatVlastne repeats the same layout choice for custom
' layouts. Option Compare Text makes the string Select Case on Tabulka case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Data.DataModulHelper
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ExtensionsControl

Namespace EcoSun.Win.Fenrevel
Public Class TlacakPokladnicnyDoklad
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Values start at 1, so the 0 returned by DajZvolenyDruhZostavy when nothing valid is selected
    ''' matches no member and falls into the Case Else (summary layout) branches.
    ''' </summary>
    Private Enum eDruhZostavyPD
        <System.ComponentModel.Description("Sumárny PD")>
        SumarnyPD = 1
        <System.ComponentModel.Description("Položkový PD")>
        PolozkovyPD = 2
    End Enum

    ''' <summary>
    ''' Parent indexes of the print tree node, compared in JeTlacPD, JeTlacPDvCM, Tlac and
    ''' ChcemPridatVlastne to decide the collection type and the report layout.
    ''' </summary>
    Private indexTlacPD As Integer = 110
    Private indexTlacPDvCM As Integer = 115

    Public Sub New()

        ' Toto volanie je potrebné pre Window Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' Toto volanie je potrebné pre Window Form Designer.
        InitializeComponent()
        ' All object lookups and the print collection use this one unit of work, so the objects
        ' placed in the collection come from the same session.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

    Private ReadOnly Property JeTlacPD() As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacPD
        End Get
    End Property

    Private ReadOnly Property JeTlacPDvCM() As Boolean
        Get
            Return oTlacakTree.ParentIndex = indexTlacPDvCM
        End Get
    End Property

    Private Sub TlacakPokladnicnyDoklad_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Hidden first, so the variant choice is shown only when the checks below pass.
        Call {layDruhZostavyPD}.SetVisibility(False, False)

        If JeTlacPD Then
            Dim lDoklad = DajFocusedRowParentPanel()
            ' The null-conditional chain turns a missing document, Typ or TypPohybu into False
            ' instead of an exception.
            Dim LJePokladnicnyDoklad As Boolean = lDoklad?.Typ?.TypPohybu IsNot Nothing AndAlso tPokladnicnyDoklad.PokladnicneTypyDokladuFS.Contains(lDoklad.Typ.TypPohybu.Kod)
            If LJePokladnicnyDoklad Then
                ZapniViditelnostRadioGroup(GetType(eDruhZostavyPD))
            End If
        End If
    End Sub

    Private Sub ZapniViditelnostRadioGroup(enumTyp As Type)
        Call {layDruhZostavyPD}.SetVisibility(True, True)

        SpolFun.BindRadioGroupWithEnum(BRadioGroupDruhZostavyPD, enumTyp, True)
        ' Preselects the first bound item, so a choice exists even if the user never touches the
        ' group.
        BRadioGroupDruhZostavyPD.SelectedIndex = 0
    End Sub

    Public Overrides Function Tlac(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        Dim lPokladnicnyDokladPol As tPokladnicnyDokladPol
        lPokladnicnyDokladPol = DajPokladnicnyDokladPol()
        ' Stops before any collection is built when no line can be resolved from the focused row
        ' or its siblings.
        If lPokladnicnyDokladPol Is Nothing Then
            Info.Zakaz("Zostavu pokladničného dokladu je možné vytvoriť iba z hotovostných úhrad, ktoré majú pokladničný doklad.")
            Return False
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Both collection properties are assigned before MyBase.Tlac is called.
        TypCollection = DajTypKolekcie()
        Me.MainCollection = PripravKolekciuNaTlac(lPokladnicnyDokladPol)
        System.Windows.Forms.Cursor.Current = Cursors.Default

        Dim lParReport As ReportParObjEcoSun = New ReportParObjEcoSun
        lParReport.RozlozenieReportu = Me.oTlacakTree.NazovRepxVlastne

        ' If MyBase.Tlac or PripravMainKolekciu returns False, execution still reaches Return
        ' True; only an unrecognised parent index returns False.
        If MyBase.Tlac(odkial, lcotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Dim lIndex = Me.oTlacakTree.ParentIndex
                If (lIndex = indexTlacPD) Then
                    Dim LDruhZostavyPD = DajZvolenyDruhZostavy()
                    ' Example: EditValue of Nothing gives 0, which hits Case Else and prints the
                    ' FENREVEL summary layout.
                    Select Case LDruhZostavyPD
                        Case eDruhZostavyPD.PolozkovyPD
                            PripravReport("RPT_PU_PokladnaDokladNovyDM_polozkovo", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Case Else
                            PripravReport("RPT_PU_PokladnaDokladNovyDM_FENREVEL", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End Select
                ElseIf (lIndex = indexTlacPDvCM) Then
                    PripravReport("RPT_PU_PokladnaDokladNovyCM", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Else
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Only nodes in the custom state register a layout; the name chosen matches the one Tlac
        ' would prepare.
        If Me.oTlacakTree.TypStav = eTypStav.Vlastny Then
            Select Case Me.oTlacakTree.ParentIndex
                Case indexTlacPD
                    Dim LDruhZostavyPD = DajZvolenyDruhZostavy()
                    Select Case LDruhZostavyPD
                        Case eDruhZostavyPD.PolozkovyPD
                            PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaDokladNovyDM_polozkovo")
                        Case Else
                            PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaDokladNovyDM_FENREVEL")
                    End Select
                Case indexTlacPDvCM
                    PridajVlastne(Me.oTlacakTree, "RPT_PU_PokladnaDokladNovyCM")
            End Select
        End If
    End Sub

    Private Function DajTypKolekcie() As Type
        If JeTlacPD Then
            Return GetType(tTlacakPokladnicnyDokladFENREVEL)
        End If
        Return GetType(tPokladnicnyDoklad)
    End Function

    Private Function PripravKolekciuNaTlac(pokladnicnyDokladPol As tPokladnicnyDokladPol) As XPCollectionSunDisplay
        If JeTlacPD() Then
            ' For index 110 the collection holds a single new wrapper object; the
            ' pokladnicnyDokladPol argument goes unused here because DajPokladnicnyDoklad resolves
            ' the line again.
            Dim lCol = New XPCollectionSunDisplay(Uow, GetType(tTlacakPokladnicnyDokladFENREVEL), False)
            Dim lObj = New tTlacakPokladnicnyDokladFENREVEL(Uow)
            lObj.PokladnicnyDoklad = DajPokladnicnyDoklad()
            ' Passing Uow makes the parent document be re-fetched in this unit of work before it
            ' is assigned to an object created in it.
            lObj.DokladFS = DajFocusedRowParentPanel(Uow)
            lCol.Add(lObj)
            Return lCol
        End If
        ' Filtering on the key Oid yields at most one row, so the descending Datum sort has no
        ' visible effect.
        Return New XPCollectionSunDisplay(Uow, GetType(tPokladnicnyDoklad), CriteriaOperator.Parse("Oid = ?", pokladnicnyDokladPol.PokladnaDoklad.Oid), New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
    End Function

    Private Function DajFocusedRow() As tSaldoPol
        Dim gv = oTlacakParametreEcoSun.Panel.GridView
        Dim lPolozka As tSaldoPol
        lPolozka = CType(gv.GetRow(gv.FocusedRowHandle), tSaldoPol)
        Return lPolozka
    End Function

    Private Function DajFocusedRowParentPanel(Optional ByVal Uow As UnitOfWorkEcoSun = Nothing) As tDokladFS
        Dim gv = oTlacakParametreEcoSun?.Panel?.ParentPanel?.GridView
        If gv Is Nothing Then
            Return Nothing
        End If
        ' TryCast returns Nothing for a focused row of any other type, so the function returns
        ' Nothing instead of failing the CType below.
        Dim lZdTest = gv.GetRow(gv.FocusedRowHandle)
        Dim lCurrent = TryCast(lZdTest, tDokladFS)
        If lCurrent Is Nothing Then
            Return Nothing
        End If

        Dim lZd = CType(gv.GetRow(gv.FocusedRowHandle), tDokladFS)
        If Uow IsNot Nothing Then
            ' Re-reads by Oid so the returned object belongs to the supplied unit of work, not to
            ' the grid's session.
            lZd = CType(Uow.GetObjectByKey(GetType(tDokladFS), lZd.Oid), tDokladFS)
        End If
        Return lZd
    End Function

    Private Function DajPokladnicnyDoklad() As tPokladnicnyDoklad
        Dim lResult = DajPokladnicnyDokladPol()

        Return lResult?.PokladnaDoklad
    End Function


    Private Function DajPokladnicnyDokladPol() As tPokladnicnyDokladPol
        Dim lFocusedRow As tSaldoPol
        lFocusedRow = DajFocusedRow()

        Dim lPokladnicnyDokladPol As tPokladnicnyDokladPol
        lPokladnicnyDokladPol = DajPokladnicnyDokladPolCore(lFocusedRow)

        If lPokladnicnyDokladPol Is Nothing Then
            ' Fallback when the focused item is not itself HOT with Sklad: scans the same Saldo's
            ' items that are HOT with Sklad and keeps the first one that resolves. A focused
            ' HOT/Sklad item that fails to resolve gets no fallback.
            If lFocusedRow IsNot Nothing AndAlso (lFocusedRow.FormaUhrady <> eFormaUhrady.HOT OrElse lFocusedRow.DruhPlatidla <> eDruhPlatidla.Sklad) Then

                Dim lChildren = lFocusedRow.Saldo.Polozky.Cast(Of tSaldoPol)().Where(Function(p) p.FormaUhrady = eFormaUhrady.HOT AndAlso p.DruhPlatidla = eDruhPlatidla.Sklad)
                For Each ltUhrada In lChildren
                    lPokladnicnyDokladPol = DajPokladnicnyDokladPolCore(ltUhrada)
                    If lPokladnicnyDokladPol IsNot Nothing Then
                        Exit For
                    End If
                Next
            End If
        End If
        Return lPokladnicnyDokladPol
    End Function

    Private Function DajPokladnicnyDokladPolCore(polozka As tSaldoPol) As tPokladnicnyDokladPol
        ' Only HOT items can point to a line; every other payment form yields Nothing.
        If polozka Is Nothing OrElse polozka.FormaUhrady <> eFormaUhrady.HOT Then
            Return Nothing
        End If

        ' Tabulka holds the source type name: a direct line is found by OidZdroj, a tDokladVE
        ' source by its OidPokladnicnyDokladPol.
        Select Case polozka.Tabulka
            Case "ObneDor.EcoSun.Data.tPokladnicnyDokladPol"
                Return Uow.FindObjectByOid(Of tPokladnicnyDokladPol)(polozka.OidZdroj, False)

            ' The full class name of tDokladVE is built from XPO metadata at run time and compared
            ' as a string.
            Case Uow.Dictionary.GetClassInfo(GetType(tDokladVE)).ClassType.ToString()
                Return Uow.FindObjectByOid(Of tPokladnicnyDokladPol)(polozka.OidPokladnicnyDokladPol, False)
        End Select

        Return Nothing
    End Function

    Private Function DajZvolenyDruhZostavy() As eDruhZostavyPD
        Dim hodnota = BRadioGroupDruhZostavyPD.EditValue
        ' The TypeOf check rejects an EditValue of any other boxed type, which then falls to 0.
        If hodnota IsNot Nothing AndAlso TypeOf hodnota Is eDruhZostavyPD Then
            Return CType(hodnota, eDruhZostavyPD)
        End If

        Return 0
    End Function

End Class
End Namespace
