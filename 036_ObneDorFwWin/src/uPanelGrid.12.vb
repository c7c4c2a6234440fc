' Adds service tools and helper routines to the grid panel. It checks column summaries, and it
' reloads, validates and saves the selected records one at a time, with a progress bar and a final
' report. It can create several copies of the current record, and it pads or cuts values to fixed
' widths for EDI output. It can also describe the grid's filter criteria as text, and it enables,
' hides or locks the editing buttons and double-click/Enter editing. Most routines report results
' through Info dialogs and drive AplikaciaWin's progress bar or wait cursor, which they open and
' close themselves.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Commands
Imports DevExpress.XtraEditors
Imports System.Linq
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

' ReSharper disable RedundantOverload.Local
' ReSharper disable RedundantOverload.Member
' ReSharper disable VirtualMemberCallInConstructor
' ReSharper disable DelegateSubtraction

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia
    Implements IPanelStlpce
    Implements IBarColorController

    ''' <summary>
    ''' Walks every grid column and lists, under a fixed header, those flagged by
    ''' DajPodmienkyPrePovolenieNastaveniaSumaraStlpcu. The tuple's Item1, Item2 and Item3 are read
    ''' as "summary possible", "summary on" and "setting", as the inline notes say.
    ''' </summary>
    Private Sub SkontrolujAOpravZleSumovaneStlpce(Optional zobrazovatProgressBar As Boolean = True, Optional zobrazovatVyskakovacieOkno As Boolean = True, Optional zobrazovatVyskakovacieOknoIbaAkNiecoOpravene As Boolean = True)
        Dim columns = GridView.Columns
        Dim totalColum As Integer = columns.Count

        Dim messages As New List(Of String)
        Dim opravene As Boolean = True
        messages.Add("Zapnuté sumovanie na niektorých typoch stĺpcov môže pokaziť pohľady (hlavne ak používate viaceré pohľady)")
        messages.Add("")
        messages.Add($"{IIf(opravene, "bolo vypnuté sumovanie problémovým stĺpcom:", "problémové stĺpce so zapnutým sumovaním:")}")
        ' The header size is stored so that, after the loop, an unchanged count means no column
        ' was listed.
        Dim messagesCount As Integer = messages.Count

        ' Calls the same condition function again and keeps only Item1. A column is therefore
        ' listed only when this re-check also returns True.
        Dim skipColumn As Func(Of GridColumn, Boolean) = Function(column)
                                                             Return DajPodmienkyPrePovolenieNastaveniaSumaraStlpcu(column, GridView, ObjectType, oAplikaciaData).Item1
                                                         End Function

        If zobrazovatProgressBar Then
            AplikaciaWin.ProgressBarInit("Kontrola a oprava sumovania stĺpcov", totalColum)
        End If

        Dim pos As Integer = 1
        For Each column As GridColumn In columns
            If zobrazovatProgressBar Then
                ' A True result from ProgressBarUpdate ends the scan early, and the columns not
                ' yet visited are left out of the report.
                If AplikaciaWin.ProgressBarUpdate($"Stĺpec: {column.Caption}", pos) Then
                    Exit For
                End If
            End If
            pos += 1

            Dim nazvy As String = $"nadpis: {column.Caption}, názov: {column.FieldName}"
            Dim parametry = DajPodmienkyPrePovolenieNastaveniaSumaraStlpcu(column, GridView, ObjectType, oAplikaciaData)
            If parametry.Item1 Then 'mam mozny sumar
                If parametry.Item2 Then 'mam zapnuty sumar
                    If parametry.Item3 Then 'nastavenie male 
                        If skipColumn(column) Then
                            messages.Add(nazvy)
                        End If
                    End If
                End If
            Else
                If skipColumn(column) Then
                    messages.Add(nazvy)
                End If
            End If
        Next

        If zobrazovatProgressBar Then
            AplikaciaWin.ProgressBarClose()
        End If

        ' The message count is compared with the header count to decide whether to append the "all
        ' columns are fine" line.
        Dim vsetkyStlpceVPoriadku = messages.Count = messagesCount
        If opravene AndAlso Not vsetkyStlpceVPoriadku Then
            If Me.SpravcaRozlozeni IsNot Nothing Then
            End If
        End If

        If vsetkyStlpceVPoriadku Then
            messages.Add("všetky stĺpce sú v poriadku")
        End If

        If zobrazovatVyskakovacieOkno Then
            Info.Oznam(New String() {String.Join(System.Environment.NewLine, messages)})
        End If
    End Sub

    Private Sub btnOtvoritAZatvoritZaznamy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnServisneNastrojeOtvoritAZatvoritZaznamy.ItemClick
        OtvoritAZatvoritZaznamyAkaSpustitPrepocet()
    End Sub

    ''' <summary>
    ''' Lets the user pick records, then reloads, validates, saves and commits each one in its own
    ''' round trip. It collects the Oids of records that fail validation and reports them at the
    ''' end.
    ''' </summary>
    Public Sub OtvoritAZatvoritZaznamyAkaSpustitPrepocet()
        Dim chybovehlasenia As String = String.Empty
        AplikaciaWin.WaitCursorStart()
        ' The type actually stored in the database is resolved once, because records are later
        ' looked up by Oid against this type rather than against ObjectType.
        Dim pouzivanyTypPreUlozenie = ObneDor.Fw.Data.DataSpolFun.DajTypUkladanyDoDatabazy(Uow, ObjectType)

        Dim listZaznamovOidov As List(Of System.Guid)
        ' Only the Oids are copied out of the selection. This lets the collection be disposed by
        ' Using while the loop still works from plain Guids.
        Using Kolekcia = DajOznacene("Výber záznamov na prepočet", "OK")
            listZaznamovOidov = Kolekcia?.Cast(Of XPObjectObneDor)()?.Select(Function(f) f.Oid)?.ToList
        End Using
        AplikaciaWin.WaitCursorEnd()

        ' An empty list or a cancelled selection (Nothing through the ?. chain) ends the method
        ' with a notice before any progress bar opens.
        If listZaznamovOidov Is Nothing OrElse listZaznamovOidov.Count = 0 Then
            Info.Oznam(New String() {$"Nebol prepočítaný žiadny záznam"})
            Exit Sub
        End If

        RefreshGrid()
        Dim pocitadroprepoctu As Integer = 0
        Dim pocetPrepocitat As Integer = listZaznamovOidov.Count
        Dim preruseniePrepoctu As Boolean = False

        AplikaciaWin.ProgressBarInit("Prepočet záznamov", pocetPrepocitat)

        For Each oidZaznamu In listZaznamovOidov
            pocitadroprepoctu += 1
            If (AplikaciaWin.ProgressBarUpdate($"{pocetPrepocitat}/{pocitadroprepoctu} - prepočítavam záznam s oid {oidZaznamu}", pocitadroprepoctu)) Then
                preruseniePrepoctu = True
                Exit For
            End If
            Dim jedenZaznam As ObneDor.Fw.Data.XPObjectObneDor = DirectCast(Uow.FindObject(pouzivanyTypPreUlozenie, CriteriaOperator.FromLambda(Of ObneDor.Fw.Data.XPObjectObneDor)(Function(f) f.Oid = oidZaznamu)), ObneDor.Fw.Data.XPObjectObneDor)
            ' Reload discards any cached state for the object, so validation and Save run on
            ' current database values.
            Uow.Reload(jedenZaznam)
            If jedenZaznam.Validacia Then
                jedenZaznam.Save()
            Else
                chybovehlasenia &= oidZaznamu.ToString & System.Environment.NewLine
                ' A record that fails validation skips CommitChanges, and its Oid is appended with
                ' exactly one newline.
                Continue For
            End If
            Uow.CommitChanges()
        Next
        RefreshGrid()

        AplikaciaWin.ProgressBarClose()
        ' Each failed Oid adds one CRLF, so counting CRLFs gives the failure count. For example,
        ' two failures make "oid1\r\noid2\r\n", which gives 2.
        Dim pocetneuspesnych As Integer = Regex.Matches(chybovehlasenia, "\r\n").Count
        ' After a cancel, the report uses the counter value reached at the moment of cancelling
        ' rather than the full total.
        If preruseniePrepoctu Then
            Info.Oznam(New String() {$"Prepočítaných {pocitadroprepoctu} záznamov z {pocetPrepocitat}. {pocetneuspesnych} nevyhovovalo validácii a neboli prepočítané."})
        ElseIf chybovehlasenia.IsEmpty Then
            Info.Oznam(New String() {$"Prepočítaných {pocetPrepocitat} záznamov"})
        Else
            ' Trim removes the trailing newline left by the last appended Oid before the list is
            ' shown.
            chybovehlasenia = chybovehlasenia.Trim()
            Info.ZobrazitText("Prepočet záznamov", $"Prepočet záznamov dokončený.{System.Environment.NewLine}{pocetneuspesnych} z {pocetPrepocitat} nevyhovovalo validácii a neboli prepočítané{System.Environment.NewLine}neprepočítané:{System.Environment.NewLine}{chybovehlasenia}", True, True)
        End If
    End Sub


    ''' <summary>
    ''' Asks a yes/no question through Info.Yn and returns the user's answer.
    ''' </summary>
    Public Function ZobrazOtazku(pText As String) As Boolean
        Return Info.Yn(New String() {pText})
    End Function

    Public Sub ZobrazOznamAleboZakaz(pOznamANieZakaz As Boolean, pText As String)
        Info.OznamAleboZakaz(pOznamANieZakaz, New String() {pText})
    End Sub

    ''' <summary>
    ''' Creates several copies of the current record by opening the edit form in copy mode once per
    ''' copy. PredEditForm handlers can veto the whole action by setting reject through the ByRef
    ''' argument.
    ''' </summary>
    Private Sub BarButtonItemViacKopiiAktualnehoZaznamu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemViacKopiiAktualnehoZaznamu.ItemClick, BarButtonItemSamostatnaIkonaKopia.ItemClick

        Dim reject As Boolean = False
        RaiseEvent PredEditForm(EditMod.Kopia, reject)
        If reject Then
            Exit Sub
        End If

        Dim CalcControl As New bCalcEdit()
        CalcControl.Properties.Mask.UseMaskAsDisplayFormat = True
        Dim Args As New XtraInputBoxArgs() With {
            .Caption = "Vytvorenie kópií",
            .Prompt = "Zadajte počet kópií (max 20)",
            .DefaultButtonIndex = 0,
            .Editor = CalcControl,
            .DefaultResponse = 2
            }
        Dim Vstup As Decimal = Nothing
        Dim VstupPreTest As Object = Nothing
        Dim OK As Boolean = False
        ' Repeats the input box until a number from 1 to 20 is entered. A Nothing result is
        ' treated as cancel and leaves without creating copies.
        While True
            VstupPreTest = XtraInputBox.Show(Args)
            If VstupPreTest Is Nothing Then
                Exit Sub
            End If
            If Decimal.TryParse(VstupPreTest.ToString, Vstup) Then
                If Vstup >= 1 AndAlso Vstup <= 20 Then
                    OK = True
                    Exit While
                End If
            End If
            Info.Oznam(New String(1) {"Zadajte číslo od 2 do 20.", "Neplatný vstup"})
        End While
        If OK Then
            ' Convert.ToInt32 rounds a fractional entry to the nearest even integer, so 2.5 gives
            ' 2 copies and 3.5 gives 4.
            Dim PocetKopii As Integer = Convert.ToInt32(Vstup)
            ' Each call gets the copy's 1-based ordinal. For example, an input of 3 opens the form
            ' with 1, 2 and 3.
            For CisloKopie As Integer = 1 To PocetKopii
                EditacnyFormularSpust(EditMod.Kopia, CisloKopie)
            Next
        End If
    End Sub

    Public Function EdiNastavDlzkuRight(text As String, dlzka As Integer, Optional akPresahujeTakError As Boolean = True, Optional infoNamiestoErroru As Boolean = True) As String
        Return EdiNastavDlzku(text:=text, dlzka:=dlzka, padLeftNamiestoRight:=False, akPresahujeTakError:=akPresahujeTakError, infoNamiestoErroru:=infoNamiestoErroru)
    End Function

    Public Function EdiNastavDlzkuLeft(text As String, dlzka As Integer, Optional akPresahujeTakError As Boolean = True, Optional infoNamiestoErroru As Boolean = True) As String
        Return EdiNastavDlzku(text:=text, dlzka:=dlzka, padLeftNamiestoRight:=True, akPresahujeTakError:=akPresahujeTakError, infoNamiestoErroru:=infoNamiestoErroru)
    End Function

    ''' <summary>
    ''' Forces text to exactly dlzka characters. Longer text is cut from the right, and shorter text
    ''' is padded with spaces on the side chosen by padLeftNamiestoRight.
    ''' </summary>
    Public Function EdiNastavDlzku(text As String, dlzka As Integer, padLeftNamiestoRight As Boolean, akPresahujeTakError As Boolean, infoNamiestoErroru As Boolean) As String
        ' Nothing is treated as an empty string, so it comes back as dlzka spaces.
        If text Is Nothing Then
            text = System.String.Empty
        End If
        ' With checking on, an over-long value either shows a warning and still returns the cut
        ' value, or throws. The thrown message starts with the GlobalDataError prefix.
        If akPresahujeTakError Then
            If text.Length > dlzka Then
                Dim mysterium As String = $"EDI - údaj ""{text}"" presahuje maximálnu dĺžku {dlzka} znakov."
                If infoNamiestoErroru Then
                    Info.Vystraha(New String() {mysterium})
                Else
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & mysterium)
                End If
            End If
        End If

        ' dlzka must not be negative, because Substring would then receive a negative length and
        ' throw. Examples: "ABCDE" with 3 gives "ABC", "AB" with 4 and left padding gives "  AB",
        ' and with right padding gives "AB  ".
        If padLeftNamiestoRight Then
            Return text.Substring(0, System.Math.Min(text.Length, dlzka)).PadLeft(dlzka)
        Else
            Return text.Substring(0, System.Math.Min(text.Length, dlzka)).PadRight(dlzka)
        End If
    End Function

    ''' <summary>
    ''' Builds a text made of the display type and the filter criteria when GWTrieda implements
    ''' IXpoCollectionSun; otherwise the result is empty. esteText is written only in the
    ''' IXpoCollectionSun branch and otherwise keeps the caller's value.
    ''' </summary>
    Private Function DajCriteriaATypZobrazeniaGW(ByVal GWTrieda As Object, ByRef esteText As String) As String
        Dim GWCriteria As String = ""
        Dim GWTypZobrazenia As String = ""
        If GetType(IXpoCollectionSun).IsAssignableFrom(GWTrieda.GetType()) Then
            Dim GW As IXpoCollectionSun = TryCast(GWTrieda, IXpoCollectionSun)
            If Not String.IsNullOrEmpty(GW.iTypZobrazenejAgendy) Then
                GWTypZobrazenia = My.Resources.Typ_zobrazenia & GW.iTypZobrazenejAgendy.ToString & System.Environment.NewLine & System.Environment.NewLine
            End If
            If GW.iCriteria IsNot Nothing Then
                ' If the criteria's ToString throws, the label is kept without criteria text
                ' instead of failing the whole description.
                Try
                    GWCriteria = "Filter criteria: " & GW.iCriteria.ToString & System.Environment.NewLine
                Catch ex As Exception
                    GWCriteria = "Filter criteria: "
                End Try
            End If

            If GW.iPrehladFixCriteria IsNot Nothing Then
                Try
                    esteText = My.Resources.Filter_pohľadu & GW.iPrehladFixCriteria.ToString & System.Environment.NewLine
                Catch ex As Exception
                    esteText = ""
                End Try
            Else
                esteText = ""
            End If
        End If

        Return String.Format("{0}{1}", GWTypZobrazenia, GWCriteria)
    End Function

    ''' <summary>
    ''' Toggles the edit, new and delete buttons together. It sets the double-click and Enter
    ''' suppression flags to the opposite value, so disabling the buttons also blocks those
    ''' shortcuts into the edit form.
    ''' </summary>
    Public Sub PovolitEditTlacitka(Povolit As Boolean)
        BarButtonItemOprava.Enabled = Povolit
        BarButtonItemNovy.Enabled = Povolit
        ' When VymazAkOpravaDisabled is set, the delete button's state is left as it was.
        If Not VymazAkOpravaDisabled Then
            BarButtonItemVymaz.Enabled = Povolit
        End If
        NechcemNovyDvojklik = Not Povolit
        NieBaseGridDvojklik = Not Povolit
        NechcemEditEnter = Not Povolit
    End Sub

    ''' <summary>
    ''' Disables the edit actions first, then hides their buttons. Because it is overridable,
    ''' derived panels can extend what gets hidden.
    ''' </summary>
    Public Overridable Sub SkrytAZakazatEditTlacitka()
        PovolitEditTlacitka(Povolit:=False)
        BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        If Not VymazAkOpravaDisabled Then
            BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Locks the panel into a read-only mode. It sets every disabled flag, turns off refresh, the
    ''' menu and the row right-click menu, and hides the whole toolbar only when toolbarSchovajCely
    ''' is True.
    ''' </summary>
    Public Sub SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(Optional toolbarSchovajCely As Boolean = False)

        NovyDisabled = True
        OpravaDisabled = True
        ZakazKopia = True

        VymazDisabled = True
        PozeranieDisabled = True

        NieBaseGridDvojklik = True
        NechcemNovyDvojklik = True
        BarButtonItemRefresh.Enabled = False

        NechcemEditEnter = True

        BarButtonItemMenu.Enabled = False
        BarButtonItemMenu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ZablokujRightClickMenuNaRiadkoch = True

        If toolbarSchovajCely Then
            SchovajToolbar(False)
        End If
    End Sub

    ''' <summary>
    ''' Turns Bar2 into a single-choice bar: the Vyber1 button is shown and enabled, while the end,
    ''' object-tree and category buttons are hidden.
    ''' </summary>
    Public Sub ZobrazVyber1Button()
        Me.Bar2.Visible = True
        Me.BarButtonItemVyber1.Enabled = True

        Me.BarButtonItemVyber1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.BarButtonItemKoniec.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemStromObjektu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItemKategorie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

End Class
