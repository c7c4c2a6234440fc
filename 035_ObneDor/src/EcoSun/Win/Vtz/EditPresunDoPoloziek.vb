' Moves equipment records into items of one parent equipment record, all inside the parent's unit
' of work. The load handler shows the candidates that match the given criteria in a grid. Either
' button handler builds the parent's inspection list, calls PresunZaznam for each chosen record,
' commits once, closes the form and refreshes the calling panel's form. PresunZaznam creates the
' item, then merges, reassigns or deletes the record's inspections, faults and attachments. The
' two check boxes decide whether history is kept and whether the source record is deleted. Only
' the four-argument constructor sets the state the handlers read.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports System
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo

Namespace EcoSun.Win.Vtz
Public Class EditPresunDoPoloziek

    Inherits bXtraForm

    ''' <summary>
    ''' Built by the move-all handler from the same criteria as the grid, so it holds every listed
    ''' candidate and not only the loaded rows.
    ''' </summary>
    Private EditCollection As XPCollectionSun(Of tZariadenie)

    ''' <summary>
    ''' Parent equipment that receives the new items, reassigned inspections, faults and
    ''' attachments; its session becomes EditUnitOfWork.
    ''' </summary>
    Private lZaznamRodica As tZariadenie
    ''' <summary>
    ''' The parent's inspections, rebuilt on each move click and extended in PresunZaznam, so later
    ''' records in the same batch can merge into inspections moved earlier.
    ''' </summary>
    Private prehliadkyRodica As XPCollectionSun(Of tPrehliadka)

    ''' <summary>
    ''' Filter that picks the candidate equipment, used both for the grid and for the move-all
    ''' collection.
    ''' </summary>
    Private CriteriaZar As CriteriaOperator

    Private VolanyPanel As Vtz.uPanelGridPolozkyZariadenia

    ''' <summary>
    ''' Shared by every lookup, create and delete in the form, so one CommitChanges persists a whole
    ''' batch.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun

    ''' <summary>
    ''' Sets no parent, criteria or panel, so the load and button handlers need the other
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin,
                   ByVal lGridFormParametre As GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParametre)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The only constructor that prepares the parent, criteria and calling panel that the load and
    ''' button handlers depend on.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lParentObj As tZariadenie, lCriteria As CriteriaOperator, lVolanyPanel As Vtz.uPanelGridPolozkyZariadenia)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        Me.lZaznamRodica = lParentObj
        Me.CriteriaZar = lCriteria
        Me.VolanyPanel = lVolanyPanel

        InitProperties()

    End Sub

    Private Sub InitProperties()

        ' The cast takes the parent's own session, so new items and reassigned records stay in the
        ' parent's session and commit with it.
        EditUnitOfWork = CType(lZaznamRodica.Session, UnitOfWorkEcoSun)


    End Sub

    Private Sub EditPresunDoPoloziek_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Both options start checked, so by default the source record is deleted and its
        ' inspections, faults and attachments are kept on the parent.
        BCheckEditVymazat.EditValue = True
        BCheckEditKopirovatZalozky.EditValue = True

        ' A server-mode source over tZariadenie limited by CriteriaZar, so the grid lists only the
        ' candidates the caller chose.
        Dim xpServerPrehliadky As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZariadenie), CriteriaZar, False)

        UPanelGridZariadenieVTZ1.InitAsParent(xpServerPrehliadky, GetType(EditZariadenie), AplikaciaWin, False, False)

        ' Hides the new, edit, inspection-generation and copy actions, so the grid is used only to
        ' pick records to move.
        UPanelGridZariadenieVTZ1.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridZariadenieVTZ1.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridZariadenieVTZ1.BarGenerovatPrehliadky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridZariadenieVTZ1.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Private Sub BSimpleButtonPresunVsetky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPresunVsetky.Click
        Dim BBPocetZariadeni As Integer = 0

        ' Queries with CriteriaZar directly, so the move takes every match and does not depend on
        ' what the grid has loaded.
        EditCollection = New XPCollectionSun(Of tZariadenie)(EditUnitOfWork, CriteriaZar)

        ' The helper gives the column that links an inspection to the parent's table; the filter
        ' matches that column against the parent object.
        prehliadkyRodica = New Fw.Data.XPCollectionSun(Of tPrehliadka)(EditUnitOfWork,
             CriteriaOperator.Parse($"({VtzHelper.GetColumnNameOfPrehliadka(lZaznamRodica.ClassInfo.Table.Name, "prehliadkacolumnname")} = ? )",
                                 lZaznamRodica))


        If EditCollection IsNot Nothing Then

            BBPocetZariadeni = EditCollection.Count()
            ' The count is read once, and every pass handles the element at index 0 rather than
            ' the loop index.
            For index As Integer = BBPocetZariadeni To 1 Step -1
                PresunZaznam(EditCollection(0))
            Next
        End If

        ' Nothing is saved until every record is processed, so a thrown exception, such as a
        ' missing inspection kind, leaves the whole batch uncommitted.
        EditUnitOfWork.CommitChanges()

        Me.Close()

        ' Refreshes the calling panel's form so it shows the parent's new items.
        VolanyPanel.ParentForm.Refresh()

    End Sub


    Private Sub BSimpleButtonPresunOznacene_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPresunOznacene.Click
        Dim GridView As GridView = UPanelGridZariadenieVTZ1.GridView
        Dim lAktualnyZaznam As tZariadenie


        ' Built the same way as in the move-all handler; rebuilding it on each click keeps it in
        ' step with the parent's current inspections.
        prehliadkyRodica = New Fw.Data.XPCollectionSun(Of tPrehliadka)(EditUnitOfWork,
             CriteriaOperator.Parse($"({VtzHelper.GetColumnNameOfPrehliadka(lZaznamRodica.ClassInfo.Table.Name, "prehliadkacolumnname")} = ? )",
                                     lZaznamRodica))

        If GridView.GetSelectedRows.Length > 0 Then
            For index As Integer = 0 To GridView.GetSelectedRows.Length - 1
                ' GetSelectedRows returns row handles, and GetRow turns each handle into the
                ' tZariadenie object behind it.
                lAktualnyZaznam = CType(GridView.GetRow(GridView.GetSelectedRows(index)), tZariadenie)
                PresunZaznam(lAktualnyZaznam)
            Next
        End If


        EditUnitOfWork.CommitChanges()

        Me.Close()

        VolanyPanel.ParentForm.Refresh()

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Function PregenerujEAN(lPolozka As tVtzPolozkaZariadenia) As String
        Dim BBEanHodnota As String
        ' Passes the copied registration number and a (tZariadenie, "EvidencneCislo") pair to the
        ' shared helper; the returned string replaces the item's registration number.
        BBEanHodnota = Fw.Data.DataSpolFun.DoplnEanOver(EditUnitOfWork, lPolozka.EvidencneCislo, Nothing, New Tuple(Of Type, String)() {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})

        Return BBEanHodnota
    End Function
    ''' <summary>
    ''' Finds the space with this name in the given location, or creates and saves it in
    ''' EditUnitOfWork, so the item always gets a space object.
    ''' </summary>
    Private Function PriestorPodlaNazvu(Umiestnenie As tUmiestnenie, Priestor As String) As tUmiestneniePriestor
        Dim oUmiestneniePriestor As tUmiestneniePriestor

        oUmiestneniePriestor = EditUnitOfWork.FindObject(Of tUmiestneniePriestor)(CriteriaOperator.Parse("UmiestnenieObjekt = ? AND OznaceniePriestoru = ?", Umiestnenie, Priestor))

        If oUmiestneniePriestor Is Nothing Then
            oUmiestneniePriestor = New tUmiestneniePriestor(EditUnitOfWork)
            oUmiestneniePriestor.UmiestnenieObjekt = Umiestnenie
            oUmiestneniePriestor.OznaceniePriestoru = Priestor
            oUmiestneniePriestor.Save()

        End If

        Return oUmiestneniePriestor

    End Function


    ''' <summary>
    ''' Looks up the status by its fixed name and creates it only when missing; Poradie is used only
    ''' in that creation case.
    ''' </summary>
    Private Function StavPresunute(Poradie As Decimal) As tStavZariadenia
        Dim oStavZariadenia As tStavZariadenia = Nothing
        oStavZariadenia = EditUnitOfWork.FindObject(Of tStavZariadenia)(CriteriaOperator.Parse("Nazov = ?", "Presunuté do položiek"))

        If oStavZariadenia Is Nothing Then
            oStavZariadenia = New tStavZariadenia(EditUnitOfWork)
            oStavZariadenia.iPoradieRiadku = Poradie
            oStavZariadenia.Nazov = "Presunuté do položiek"
            oStavZariadenia.Save()
        End If

        Return oStavZariadenia

    End Function


    ''' <summary>
    ''' Turns one equipment record into an item of the parent: it copies the shared fields, moves or
    ''' merges the history, optionally deletes the source record and gives it the moved status.
    ''' </summary>
    Private Sub PresunZaznam(lAktualnyZaznam As tZariadenie)


        Dim lDruhVTZ As EnumDruhVTZ
        Dim lNovaPolozka As tVtzPolozkaZariadenia
        Dim nUmiestnenie As tUmiestnenie = Nothing
        Dim nPrehliadky As Fw.Data.XPCollectionSun = Nothing
        Dim nPrehliadka As tPrehliadka
        Dim nPoruchy As Fw.Data.XPCollectionSun = Nothing
        Dim nPorucha As tPorucha
        Dim nPrilohy As Fw.Data.XPCollectionSun = Nothing
        Dim nPriloha As tPriloha
        Dim vzorovyStringPre As String
        Dim zmazatDo As Integer
        Dim BBExistujeUcel As tPrehliadka = Nothing
        Dim oNedostatok As tNedostatok
        Dim PolozkaCislo As String
        Dim nDefinicia As tDefiniciaPrehliadky = Nothing

        lDruhVTZ = lAktualnyZaznam.DruhVtz

        lNovaPolozka = New tVtzPolozkaZariadenia(EditUnitOfWork)

        lNovaPolozka.Zariadenie = lZaznamRodica

        ' The item number and the text used in the notes both come from the parent's current item
        ' count.
        lNovaPolozka.CisloPolozky = lZaznamRodica.Polozky.Count
        PolozkaCislo = lZaznamRodica.Polozky.Count.ToString

        lNovaPolozka.EvidencneCislo = lAktualnyZaznam.EvidencneCislo

        lNovaPolozka.EvidencneCislo = PregenerujEAN(lNovaPolozka)

        lNovaPolozka.DruhVtz = lDruhVTZ


        ' Only the PHP and Uzavery kinds carry a subtype, which is read after casting to their
        ' concrete class.
        If lDruhVTZ = EnumDruhVTZ.PHP Then
            lNovaPolozka.DruhZariadeniaPhp = CType(lAktualnyZaznam, tVtzZariadeniePHP).DruhZariadeniaPhp
        End If


        If lDruhVTZ = EnumDruhVTZ.Uzavery Then
            lNovaPolozka.DruhZariadeniaUzaver = CType(lAktualnyZaznam, tVtzPoziarnyUzaver).DruhZariadeniaUzaver
        End If

        lNovaPolozka.Nazov = lAktualnyZaznam.Nazov

        ' Location and inspections are declared on each concrete class, so the record is cast by
        ' its kind; for a kind not listed both stay Nothing and the inspection block is skipped.
        If lDruhVTZ = EnumDruhVTZ.Elektrické Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadenieElektricke).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadenieElektricke).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.Zdvíhacie Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadenieZdvihacie).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadenieZdvihacie).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.Tlakové Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadenieTlakove).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadenieTlakove).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.Plynové Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadeniePlynove).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadeniePlynove).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.Dráha Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadenieDraha).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadenieDraha).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.PHP Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadeniePHP).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadeniePHP).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.Uzavery Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzPoziarnyUzaver).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzPoziarnyUzaver).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.Hydrant Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadenieHydrant).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadenieHydrant).Prehliadky

        ElseIf lDruhVTZ = EnumDruhVTZ.Nezaradené Then
            nUmiestnenie = CType(lAktualnyZaznam, tVtzZariadenieNezaradene).UmiestnenieObjekt
            nPrehliadky = CType(lAktualnyZaznam, tVtzZariadenieNezaradene).Prehliadky
        End If

        lNovaPolozka.UmiestnenieObjekt = nUmiestnenie
        ' The record's free-text location becomes a space inside the copied location, found or
        ' created by name.
        lNovaPolozka.UmiestneniePriestor = PriestorPodlaNazvu(nUmiestnenie, lAktualnyZaznam.UmiestnenieText)
        lNovaPolozka.Skupina = lAktualnyZaznam.Skupina
        lNovaPolozka.Vyrobca = lAktualnyZaznam.Vyrobca
        lNovaPolozka.SerioveCislo = lAktualnyZaznam.SerioveCislo
        lNovaPolozka.DruhMerania = lAktualnyZaznam.DruhMerania
        lNovaPolozka.DatumZaradenia = lAktualnyZaznam.DatumZaradenia
        lNovaPolozka.DatumVyradenia = lAktualnyZaznam.DatumVyradenia
        lNovaPolozka.DatumVyroby = lAktualnyZaznam.DatumVyroby

        If nPrehliadky IsNot Nothing AndAlso nPrehliadky.Count > 0 Then
            zmazatDo = nPrehliadky.Count()
            ' Each branch either moves the inspection to the parent or deletes it, so the loop
            ' reads index 0 on every pass.
            For Each index As Integer In Enumerable.Range(1, zmazatDo).Reverse

                nPrehliadka = CType(nPrehliadky(0), tPrehliadka)

                If BCheckEditKopirovatZalozky.EditValue = True Then

                    vzorovyStringPre = VtzHelper.GetColumnNameOfPrehliadka(lAktualnyZaznam.ClassInfo.Table.Name, "prehliadkacolumnname")

                    BBExistujeUcel = Nothing

                    ' A parent inspection matches when its kind name, its Termin date (time
                    ' ignored) and its completed flag all equal the moved one; either inspection
                    ' without a kind aborts the move.
                    For Each PrehliadkaRodica As tPrehliadka In prehliadkyRodica
                        If PrehliadkaRodica.DruhPrehliadky Is Nothing Then
                            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorANechajStacktrace + $"Chyba - na prehliadke {PrehliadkaRodica.Oid} nie je vyplnený druh prehliadky")
                        End If

                        If nPrehliadka.DruhPrehliadky Is Nothing Then
                            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorANechajStacktrace + $"Chyba - na prehliadke {nPrehliadka.Oid} nie je vyplnený druh prehliadky")
                        End If

                        If PrehliadkaRodica.DruhPrehliadky.Nazov = nPrehliadka.DruhPrehliadky.Nazov AndAlso
                                PrehliadkaRodica.Termin.Date = nPrehliadka.Termin.Date AndAlso
                                PrehliadkaRodica.Dokoncene = nPrehliadka.Dokoncene Then

                            BBExistujeUcel = PrehliadkaRodica
                            Exit For
                        End If
                    Next

                    ' With no match, the inspection moves to the parent, gets a note in its
                    ' description and may get the parent's matching definition.
                    If BBExistujeUcel Is Nothing Then

                        nPrehliadka.SetMemberValue(vzorovyStringPre, lZaznamRodica)
                        nPrehliadka.PopisPrehliadky = nPrehliadka.PopisPrehliadky + "Záznam vznikol pri presune zariadenia do položky č. " & PolozkaCislo

                        If nPrehliadka.DruhPrehliadky IsNot Nothing AndAlso nPrehliadka.VykonavatelPrehliadky IsNot Nothing Then
                            ' Searches definitions linked to the parent with the same kind name
                            ' and performer, leaving out any marked to skip new equipment; when
                            ' none is found the inspection keeps its current definition.
                            nDefinicia = EditUnitOfWork.FindObject(Of tDefiniciaPrehliadky)(CriteriaOperator.Parse($"({VtzHelper.GetColumnNameOfPrehliadka(lZaznamRodica.ClassInfo.Table.Name, "prehliadkacolumnname")} = ? )" +
                                                                                                                    " AND Definicia.DruhPrehliadky.Nazov = ? AND Definicia.VykonavatelPrehliadky.Vykonavatel = ? AND (Definicia.VynechatNoveZariadenie IS NULL OR Definicia.VynechatNoveZariadenie <> 1)",
                                                                                                                    lZaznamRodica,
                                                                                                                     nPrehliadka.DruhPrehliadky.Nazov,
                                                                                                                     nPrehliadka.VykonavatelPrehliadky.Vykonavatel))

                            If nDefinicia IsNot Nothing Then
                                nPrehliadka.DefiniciaPrehliadky = nDefinicia
                            End If
                        End If

                        ' Adding it lets later inspections in this batch match against it, so two
                        ' moved inspections with the same kind, date and flag end up as one.
                        prehliadkyRodica.Add(nPrehliadka)

                    Else

                        ' A matched inspection that was completed and failed gets a deficiency on
                        ' the parent's inspection instead; for example, with 2 existing
                        ' deficiencies the new one is numbered "3".
                        If nPrehliadka.Dokoncene Then
                            If nPrehliadka.VyhovujePrevadzke = False Then
                                oNedostatok = New tNedostatok(EditUnitOfWork)
                                oNedostatok.Cislo = (BBExistujeUcel.Nedostatky.Count() + 1).ToString
                                oNedostatok.Prehliadka = BBExistujeUcel
                                oNedostatok.TextNedostatku = "Zariadenie s názvom " + lAktualnyZaznam.Nazov + " (položka č. " & PolozkaCislo & ") nevyhovuje prevádzke !"
                            End If
                        End If

                        nPrehliadka.DeleteForce()
                    End If


                Else

                    nPrehliadka.DeleteForce()
                End If


            Next
        End If


        ' Faults, like attachments below, move to the parent with a note appended, or are deleted
        ' when copying is off.
        nPoruchy = lAktualnyZaznam.Poruchy
        If nPoruchy IsNot Nothing AndAlso nPoruchy.Count > 0 Then
            zmazatDo = nPoruchy.Count()
            For Each index As Integer In Enumerable.Range(1, zmazatDo).Reverse

                nPorucha = CType(nPoruchy(0), tPorucha)

                If BCheckEditKopirovatZalozky.EditValue = True Then
                    nPorucha.ZariadeniePoruchy = lZaznamRodica
                    nPorucha.Popis = nPorucha.Popis + "Záznam vznikol pri presune zariadenia do položky č. " & PolozkaCislo
                Else
                    nPorucha.DeleteForce()
                End If

            Next
        End If

        nPrilohy = lAktualnyZaznam.Prilohy
        If nPrilohy IsNot Nothing AndAlso nPrilohy.Count > 0 Then
            zmazatDo = nPrilohy.Count()
            For Each index As Integer In Enumerable.Range(1, zmazatDo).Reverse

                nPriloha = CType(nPrilohy(0), tPriloha)

                If BCheckEditKopirovatZalozky.EditValue = True Then

                    nPriloha.Zariadenie = lZaznamRodica
                    nPriloha.Popis = nPriloha.Popis + "Záznam vznikol pri presune zariadenia do položky č. " & PolozkaCislo

                Else
                    nPriloha.DeleteForce()
                End If

            Next
        End If

        If BCheckEditVymazat.EditValue = True Then
            lAktualnyZaznam.DeleteForce()
        End If

        ' Position for a newly created status: the number of existing statuses plus one, for
        ' example 6 when 5 exist.
        Dim lahko As Decimal = 0

        Dim OStavyZariadenia As New XPCollectionSun(Of tStavZariadenia)(EditUnitOfWork)

        If OStavyZariadenia IsNot Nothing Then
            lahko = OStavyZariadenia.Count() + 1
        End If

        ' The status is set whether or not the record was deleted above.
        lAktualnyZaznam.Stav = StavPresunute(lahko)


    End Sub

End Class
End Namespace
