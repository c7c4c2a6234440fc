' Lets the user choose which related organizations of the parent record's case get a printed
' attachment, then builds one combined print preview from them. The full constructor stores the
' parent record, its session and the edited collection, and InitProperties fills a checked list
' box from the case's Konania, pre-checking rows whose TlacimTo is set. One button only writes the
' check marks back to TlacimTo. The print button does the same while rendering one
' rpt_VycisNahrPravo report per checked row and a rpt_HlavVycisPravo summary placed in front, then
' restores the parent's KonanieTlac.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

Public Class TlacVycisPravoListBox
    Inherits bXtraForm
    ''' <summary>
    ''' Passed unchanged as an argument to both report constructors in the print handler.
    ''' </summary>
    Dim menokona As String
    Dim EditCollection As XPCollectionSun
    ''' <summary>
    ''' KonanieTlac of the parent as it was at construction; the print handler puts it back on
    ''' ParentObject as its last step.
    ''' </summary>
    Dim lodlozene As tSuvisiacaOrganizacia
    Dim ParentObject As EcoSun.Data.tVycisleniePravo
    ''' <summary>
    ''' Taken from ParentObject.Session; every list row is looked up by key in it.
    ''' </summary>
    Dim EditUnitOfWork As EcoSun.Data.UnitOfWorkEcoSun

    ''' <summary>
    ''' Only initializes the designer controls, so the list stays empty and the fields stay unset.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As AplikaciaWin, lParentObject As XPObjectObneDor, lEditCollection As XPCollectionSun, lmenokona As String)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Returns before ParentObject is read, so the designer can build the form without data.
        If Systemove.IsDesignMode Then Return
        menokona = lmenokona
        ParentObject = lParentObject

        lodlozene = ParentObject.KonanieTlac
        EditCollection = lEditCollection
        InitProperties()
    End Sub

    Private Sub InitProperties()
        EditUnitOfWork = ParentObject.Session
        Dim lVyberKriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        '-------------------------naplnenie listboxu-------------------------------
        Dim TabulkaLudi As New DataTable()
        ' Column id holds the row's Oid as text, name the display text, and selected either "X" or
        ' empty for the check state.
        TabulkaLudi.Columns.Add(New DataColumn("id", Type.GetType("System.String")))
        TabulkaLudi.Columns.Add(New DataColumn("name", Type.GetType("System.String")))
        TabulkaLudi.Columns.Add(New DataColumn("selected", Type.GetType("System.String")))
        Dim LKonania = ParentObject.Pripad.Konania
        Dim rSorting As New SortingCollection()
        ' Sorting by Datum ascending fixes the list order, and with it the attachment numbering
        ' when printing.
        rSorting.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        LKonania.Sorting.Add(rSorting)

        Dim PrveNacitanie As Boolean = True
        For Each iKonanie As EcoSun.Data.tSuvisiacaOrganizacia In LKonania
            ' Rows without a Stupen are never shown, so neither button ever changes their
            ' TlacimTo.
            If iKonanie.Stupen IsNot Nothing Then
                Dim NazovLudiaVypis As String
                NazovLudiaVypis = iKonanie.Stupen.Nazov + " " + iKonanie.Cislo
                ' IIf returns Object, hence the ToString before storing in the string column.
                TabulkaLudi.Rows.Add(iKonanie.Oid, NazovLudiaVypis, IIf(iKonanie.TlacimTo = True, "X", String.Empty).ToString())
            End If
        Next

        BListBoxUzivatelia.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
        BListBoxUzivatelia.MultiColumn = True
        BListBoxUzivatelia.SelectionMode = SelectionMode.MultiExtended
        BListBoxUzivatelia.DisplayMember = "name"
        BListBoxUzivatelia.ValueMember = "id"
        BListBoxUzivatelia.DataSource = TabulkaLudi
        If BListBoxUzivatelia.DataSource IsNot Nothing Then
            Dim rIndex = 0
            ' The loop ends at the first index for which GetItem returns Nothing, i.e. past the
            ' last item.
            Do While BListBoxUzivatelia.GetItem(rIndex) IsNot Nothing
                Dim lRow As DataRowView = BListBoxUzivatelia.GetItem(rIndex)
                ' Index 2 is the selected column, so a stored "X" becomes a checked item.
                If Not lRow.Row.ItemArray(2).ToString.Equals("X") Then
                    BListBoxUzivatelia.SetItemCheckState(rIndex, CheckState.Unchecked)
                Else
                    BListBoxUzivatelia.SetItemCheckState(rIndex, CheckState.Checked)
                End If
                rIndex += 1

            Loop
        End If

    End Sub

    Private Sub BSimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton3.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton2.Click

        Info.Cakaj(True, My.Resources.Pro_TlacVycisPravoListBox_VytvaramKombinovanuZostavu)

        Dim lObjClassType As Type = EditCollection.GetObjectClassInfo.ClassType
        Dim rOidUzivatel As String = String.Empty
        Dim pobocka As EcoSun.Data.tPrevadzka

        Dim zostava As New DevExpress.XtraReports.UI.XtraReport()
        zostava.CreateDocument()
        zostava.PrintingSystem.ContinuousPageNumbering = True
        Dim rObjekt As EcoSun.Data.tSuvisiacaOrganizacia
        Dim rIndex As Integer = 0
        Dim pocetPrilohXPRP = 0
        Dim printtool As DevExpress.XtraReports.UI.ReportPrintTool
        ' ZTVR's KonanieTlac is pointed at each checked row in turn, and its totals are read while
        ' it points there.
        Dim ZTVR = CType(EditCollection.Object(0), EcoSun.Data.tVycisleniePravo)

        Dim SC As Decimal = 0
        Dim SB As Decimal = 0
        Do While BListBoxUzivatelia.GetItem(rIndex) IsNot Nothing
            rOidUzivatel = BListBoxUzivatelia.GetItemValue(rIndex).ToString
            rObjekt = CType(EditUnitOfWork.GetObjectByKey(GetType(EcoSun.Data.tSuvisiacaOrganizacia), Guid.Parse(rOidUzivatel)), EcoSun.Data.tSuvisiacaOrganizacia)
            ' Cleared for every listed row, so an unchecked row keeps no attachment label.
            rObjekt.PrilohaText = String.Empty

            If BListBoxUzivatelia.GetItemChecked(rIndex) Then
                If rObjekt IsNot Nothing Then
                    rObjekt.TlacimTo = True
                    ' Numbers attachments in list order: with only the first and third rows
                    ' checked they become "Priloha č.1" and "Priloha č.2".
                    pocetPrilohXPRP += 1

                    rObjekt.PrilohaText = "Priloha č." + pocetPrilohXPRP.ToString
                    ZTVR.KonanieTlac = rObjekt
                    rObjekt.SumaCelkomsDPH = ZTVR.SumaCelkomsDPH
                    ' Sums ZTVR's totals as read for each checked row; readings of 100 and 50 give
                    ' SC = 150.
                    SC += ZTVR.SumaCelkomsDPH
                    SB += ZTVR.SumaCelkomBezDPH
                    ' A fresh report per checked row; once rendered, its pages are appended to
                    ' zostava and its preview is disposed.
                    Dim r As Fw.Win.ReportPrehladBase = Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, lObjClassType, EditCollection, "rpt_VycisNahrPravo", menokona, String.Empty, Nothing, False)
                    r.PripravFormularPreReport(False)

                    r.rpt.SetReportParameter(rObjekt.Stupen.Kod, "Param1")
                    r.rpt.SetReportParameter(rObjekt.Stupen.Nazov, "Param2")
                    Info.Cakaj(True, String.Format(My.Resources.Pro_TlacVycisPravoListBox_Vytvaram0, rObjekt.PrilohaText))
                    r.ShowPreviewReportInicializuj()
                    zostava.Pages.AddRange(r.rpt.Pages)
                    r.lReportPreview.Dispose()
                End If


            Else
                rObjekt.TlacimTo = False
            End If

            rIndex += 1
        Loop

        'CISLO NEVYHOVUJE IGNORUJEM TO
        Info.Cakaj(True, My.Resources.Pro_TlacVycisPravoListBox_VytvaramSupisku)

        ZTVR.KonanieTlac = Nothing
        Dim Kolekcia = ZTVR.Konania
        ' ANDed with the existing criteria, so the summary lists only rows flagged in the loop
        ' above.
        Kolekcia.Criteria = GroupOperator.Combine(GroupOperatorType.And, Kolekcia.Criteria, CriteriaOperator.Parse("TlacimTo = True"))
        Dim r1 As Fw.Win.ReportPrehladBase = Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu, AplikaciaWin.MainForm, Nothing, GetType(EcoSun.Data.tSuvisiacaOrganizacia), Kolekcia, "rpt_HlavVycisPravo", menokona, String.Empty, Nothing, False)

        ' Set before PripravFormularPreReport so the summary prints the accumulated totals.
        ZTVR.SumaCelkomsDPH = SC
        ZTVR.SumaCelkomBezDPH = SB
        r1.PripravFormularPreReport(False)
        ' With three checked rows this reads "Dokument obsahuje 3 prílohy."
        r1.rpt.SetReportParameter(String.Format("Dokument obsahuje {0} prílohy.", pocetPrilohXPRP), "Param1")
        r1.ShowPreviewReportInicializuj()
        rIndex = 0
        ' Inserting at increasing indexes puts the summary pages ahead of all attachments while
        ' keeping their own order.
        For Each lNewPage As DevExpress.XtraPrinting.Page In r1.rpt.Pages
            zostava.Pages.Insert(rIndex, lNewPage)
            rIndex += 1
        Next
        r1.lReportPreview.Dispose()
        ZTVR.Konania.Filter = Nothing
        ZTVR.KonanieTlac = Nothing
        printtool = New DevExpress.XtraReports.UI.ReportPrintTool(zostava, False)

        Info.Cakaj(False, "Pracujem")
        printtool.ShowPreviewDialog()


        ParentObject.KonanieTlac = lodlozene


    End Sub

    ''' <summary>
    ''' Writes the check marks to TlacimTo without printing; keys not found in the session are
    ''' skipped.
    ''' </summary>
    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim rOidUzivatel As String = String.Empty
        Dim rIndex = 0
        Do While BListBoxUzivatelia.GetItem(rIndex) IsNot Nothing
            rOidUzivatel = BListBoxUzivatelia.GetItemValue(rIndex).ToString
            Dim rObjekt = CType(EditUnitOfWork.GetObjectByKey(GetType(EcoSun.Data.tSuvisiacaOrganizacia), Guid.Parse(rOidUzivatel)), EcoSun.Data.tSuvisiacaOrganizacia)

            If rObjekt IsNot Nothing Then
                If BListBoxUzivatelia.GetItemChecked(rIndex) Then
                    rObjekt.TlacimTo = True
                Else
                    rObjekt.TlacimTo = False

                End If
            End If
            rIndex += 1
        Loop

    End Sub
End Class
