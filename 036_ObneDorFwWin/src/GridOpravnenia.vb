' Lets the user view and edit per-user read, write and delete rights shared by one or more
' selected records. On construction, each selected record's rights strings hold user ids, each
' followed by a semicolon. These are expanded into permission rows, one per user, in the edit
' object's "OpravnenieZaznam" collection. On load that collection is bound to the child grid
' panel, and editing is allowed or blocked by the application's permission check. On save the rows
' are folded back into three strings, which are written to and committed for every selected
' record; the string uzHladane is used in both directions to skip users already handled.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports System.ComponentModel

Imports ObneDor.Fw.Data

Public Class GridOpravnenia
    ''' <summary>
    ''' When True and the form is closed other than by the save button, the user is asked whether to
    ''' save.
    ''' </summary>
    Public ChangeItems As Boolean
    Public NemozeMenitOpravnenia As Boolean
    ''' <summary>
    ''' Permission rows being edited: filled from the records' strings on open and read back by
    ''' uloz_nastavenia on save.
    ''' </summary>
    Dim XpOpravnenia As Data.XPCollectionSun
    Public HlavnyOdkaz As XPObjectObneDor
    Dim odkazok As Object
    Private UowOpravnenia As UnitOfWorkSun
    Public IsFormSelected As Boolean
    ''' <summary>
    ''' Set by the save button so the closing handler skips the save prompt; the handler resets it
    ''' to False.
    ''' </summary>
    Public RusimButtonom As Boolean
    ''' <summary>
    ''' Records that receive the saved rights. It is set only when at least one record was passed
    ''' in, which is also the only case in which the save button is enabled.
    ''' </summary>
    Private rlFocusedDataObjects As ArrayList

    Public ObjDataNazovTabulkyJednotne As String
    Public ObjDataNazovTabulkyMnozne As String

    Private ObjectOdkaz As Object = Nothing
    Private xpColectionOpravneni As DevExpress.Xpo.XPCollection
    Private FocusedDataObjects As ArrayList
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The record list must not be Nothing, since its Count is read while the rows are prepared.
    ''' With an empty list no rows are built and the save and cancel buttons stay disabled.
    ''' </summary>
    Public Sub New(ByVal lObjectOdkaz As Object, ByVal lFocusedDataObjects As ArrayList,
                   ByVal EDP As EditDetailParametre)

        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ObjectOdkaz = lObjectOdkaz
        FocusedDataObjects = lFocusedDataObjects

        ' Fills the rows here, before Load binds the collection to the panel in NastavDalsieUdaje.
        PripravZoznamOpravneni()

    End Sub
    Private Sub PripravZoznamOpravneni()
        Dim lStringOpravnenie As OpravnenieStringStruc
        Dim AktualneOpravnenie As OpravnenieStruc
        Dim lDataOdkazTyp As XPObjectObneDor
        Dim lUzivatelia As XPCollectionSun(Of tUzivatelBase)
        Dim IdUzivatela As String
        Dim i As Integer
        Dim lRead As String()
        Dim lWrite As String()
        Dim lDelete As String()
        BarHlavny.Visible = False

        UcStyriEditTlacitka1.Visible = False

        ' The edit object's session has to be a UnitOfWorkSun, otherwise this cast throws.
        UowOpravnenia = DirectCast(EditObject.Session, UnitOfWorkSun)
        SkonciBezZmien = True
        XpOpravnenia = EditObject.GetMemberValue("OpravnenieZaznam")

        UPanelOpravnenia.BarButtonItemRefresh.Enabled = False

        uzHladane = ""
        If FocusedDataObjects.Count > 0 Then
            rlFocusedDataObjects = FocusedDataObjects
            IsFormSelected = True

            ObjDataNazovTabulkyMnozne = AplikaciaData.NazovTabulky_(UowOpravnenia, ObjectOdkaz.GetType,
                    eTypSlova.Mnozne)

            ObjDataNazovTabulkyJednotne = AplikaciaData.NazovTabulky_(UowOpravnenia, ObjectOdkaz.GetType,
                  eTypSlova.Jednotne)

            ' The caption counts the records. With three records it reads the current title,
            ' "tabuľky", the singular table name, "pre 3" and the word from ZaznamySlovom(3).
            If AplikaciaData.SpolocneAppData.Obvofen Then
                Text = $"{Text} tabuľky {ObjDataNazovTabulkyJednotne} pre {FocusedDataObjects.Count} {SpolFun.ZaznamySlovom(FocusedDataObjects.Count)}"
            Else
                Text = String.Format(My.Resources.Resources._0_tabuľky_2_pre_1_3_max_10_po, Text, FocusedDataObjects.Count, ObjDataNazovTabulkyJednotne, SpolFun.ZaznamySlovom(FocusedDataObjects.Count))
            End If

            lUzivatelia = New XPCollectionSun(Of tUzivatelBase)(EditObject.Session, True)


            For i = 0 To FocusedDataObjects.Count - 1
                lDataOdkazTyp = FocusedDataObjects.Item(i)
                lDataOdkazTyp.DeepReload()
                lStringOpravnenie = New OpravnenieStringStruc


                lStringOpravnenie.PravaRead = lDataOdkazTyp.GetMemberValue("PravaRead")
                lStringOpravnenie.PravaDelete = lDataOdkazTyp.GetMemberValue("PravaDelete")
                lStringOpravnenie.PravaWrite = lDataOdkazTyp.GetMemberValue("PravaWrite")

                ' A record whose three strings are all empty adds no rows.
                If Not String.IsNullOrEmpty(lStringOpravnenie.PravaRead) Or
                   Not String.IsNullOrEmpty(lStringOpravnenie.PravaDelete) Or
                   Not String.IsNullOrEmpty(lStringOpravnenie.PravaWrite) Then ' nastavenie nieje celkom prazdne, nemusim riesit

                    lRead = Split(lStringOpravnenie.PravaRead, ";")
                    lDelete = Split(lStringOpravnenie.PravaDelete, ";")
                    lWrite = Split(lStringOpravnenie.PravaWrite, ";")

                    ' Each user is checked against the raw strings, and a row is created only if
                    ' the user has at least one of the three rights.
                    For Each Zaznam As tUzivatelBase In lUzivatelia
                        IdUzivatela = Zaznam.Id
                        AktualneOpravnenie.PravaRead = VyberOpravnenie(lStringOpravnenie.PravaRead, IdUzivatela)
                        AktualneOpravnenie.PravaWrite = VyberOpravnenie(lStringOpravnenie.PravaWrite, IdUzivatela)
                        AktualneOpravnenie.PravaDelete = VyberOpravnenie(lStringOpravnenie.PravaDelete, IdUzivatela)
                        If AktualneOpravnenie.PravaRead Or AktualneOpravnenie.PravaWrite Or AktualneOpravnenie.PravaDelete Then ' mam nastavene opravnenie
                            ZapisDoOpravneni(Zaznam, AktualneOpravnenie)
                        End If
                    Next
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Semicolon-terminated ids of users already turned into rows or strings, e.g. "5;8;". It is
    ''' cleared before each pass so a user appears once. When opening, the first selected record
    ''' that grants a user anything decides that user's row, and later records are not consulted for
    ''' that user.
    ''' </summary>
    Private uzHladane As String = ""
    ''' <summary>
    ''' Looks for the id followed by a semicolon. For "5;12;" the id "12" gives True and "7" gives
    ''' False; an empty or Nothing string gives False.
    ''' </summary>
    Public Function VyberOpravnenie(ByVal lStringOpravnenie As String, ByVal IdUzivatela As String) As Boolean
        Dim lVysledok As Boolean = False
        If Not String.IsNullOrEmpty(lStringOpravnenie) Then
            lVysledok = lStringOpravnenie.Contains(IdUzivatela & ";")
        End If

        Return lVysledok
    End Function

    Private opravnenieNew As tOpravnenieZaznamBase
    ''' <summary>
    ''' Adds one permission row per user. A second call for the same user returns at once, keeping
    ''' the row built from the earlier record.
    ''' </summary>
    Private Sub ZapisDoOpravneni(ByVal IdUziva As tUzivatelBase, ByVal lAktualneOpravnenie As OpravnenieStruc)
        Dim jeTam As String
        jeTam = IdUziva.Id & ";"
        If uzHladane.Contains(jeTam) Then
            Return
        End If

        ' Built with the edit object's session, so the new row lives in the same session as the
        ' collection it joins.
        opravnenieNew = Activator.CreateInstance(GetType(tOpravnenieZaznamBase),
                                                 {EditObject.Session})
        opravnenieNew.Uzivatel = IdUziva
        opravnenieNew.WriteRecord = lAktualneOpravnenie.PravaWrite
        opravnenieNew.ReadRecord = lAktualneOpravnenie.PravaRead
        opravnenieNew.DeleteRecord = lAktualneOpravnenie.PravaDelete
        XpOpravnenia.Add(opravnenieNew)
        ' Recording the id after the add is what makes later calls for this user return early.
        uzHladane = uzHladane & jeTam
    End Sub

    Private Sub NastavDalsieUdaje(ByVal ObjectOdkaz As Object)
        odkazok = ObjectOdkaz
        HlavnyOdkaz = ObjectOdkaz
        ' Binds the grid panel to the edit object's "OpravnenieZaznam" member, with EditOpravnenia
        ' as the detail editor.
        UPanelOpravnenia.InitAsChildEdit(EditObject, "OpravnenieZaznam",
                                         GetType(EditOpravnenia), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub frmGridOpravnenia_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim answer As DialogResult

        ' A close from the save button arrives with RusimButtonom True and closes without asking.
        If Not RusimButtonom Then
            If ChangeItems Then
                answer = XtraMessageBox.Show(My.Resources.Resources.Chcete_uložiť_zmenené_nastaven,
                                                  My.Resources.Resources.Otázka, MessageBoxButtons.YesNoCancel,
                                                  MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If answer = DialogResult.No Then
                    e.Cancel = False
                ElseIf answer = DialogResult.Yes Then
                    uloz_nastavenia()
                    e.Cancel = False
                ElseIf answer = DialogResult.Cancel Then
                    Info.Cakaj(False, "Pracujem")
                    e.Cancel = True
                End If
            End If
        Else
            RusimButtonom = False
            e.Cancel = False
        End If
    End Sub

    Private Sub frmGridOpravnenia_Load(sender As Object, e As EventArgs) Handles Me.Load
        NastavDalsieUdaje(ObjectOdkaz)
        ' When this returns False the rights are read-only: save, new and delete are disabled,
        ' while cancel keeps the state set from IsFormSelected.
        NemozeMenitOpravnenia = AplikaciaData.PovolitNastavovatOpravnenie(ObjectOdkaz.GetType)

        BSimpleButtonUloz.Enabled = IsFormSelected
        BSimpleButtonZrus.Enabled = IsFormSelected
        If NemozeMenitOpravnenia = False Then
            BSimpleButtonUloz.Enabled = False
            UPanelOpravnenia.BarButtonItemNovy.Enabled = False
            UPanelOpravnenia.BarButtonItemVymaz.Enabled = False
        End If


    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonUloz_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUloz.Click
        ' Set before Close so the closing handler does not prompt again after this save.
        RusimButtonom = True
        uloz_nastavenia()
        Me.Close()
    End Sub

    Private Sub uloz_nastavenia()
        Dim lDataOdkazTyp As XPObjectObneDor
        Dim lOpravneniePRE_Vsetky As OpravnenieStringStruc

        lOpravneniePRE_Vsetky = New OpravnenieStringStruc
        ' Every selected record gets the same three strings, so rights that differed among the
        ' records are replaced by the edited set.
        PrelozNastaveniaOpravneni(XpOpravnenia, lOpravneniePRE_Vsetky)
        For i = 0 To rlFocusedDataObjects.Count - 1
            lDataOdkazTyp = rlFocusedDataObjects.Item(i)
            lDataOdkazTyp.SetMemberValue("PravaRead", lOpravneniePRE_Vsetky.PravaRead)
            lDataOdkazTyp.SetMemberValue("PravaWrite", lOpravneniePRE_Vsetky.PravaWrite)
            lDataOdkazTyp.SetMemberValue("PravaDelete", lOpravneniePRE_Vsetky.PravaDelete)
            lDataOdkazTyp.Save()

            ' The handler is attached only around this commit and removed afterwards, so repeated
            ' saves do not stack handlers. An exception from the commit is caught and the loop
            ' goes on with the next record.
            AddHandler lDataOdkazTyp.CommitOznam, AddressOf uPanelGrid.ZobrazenieVystrahySave
            Try
                CType(lDataOdkazTyp.Session, UnitOfWorkSun).CommitChanges()
            Catch ex As Exception

            End Try
            RemoveHandler lDataOdkazTyp.CommitOznam, AddressOf uPanelGrid.ZobrazenieVystrahySave
        Next
    End Sub


    ''' <summary>
    ''' metoda ktora si zobere Zoznam opravneni na Editory a prelozi ich do string stringSeparovane oddelenych
    ''' a to pre nastavenie na Hlavny Dataovy objekt
    ''' </summary>
    ''' <param name="lXpOpravnenia"></param>
    ''' <param name="lOpravnenieStringStruc"></param>
    Private Sub PrelozNastaveniaOpravneni(ByVal lXpOpravnenia As XPCollectionSun,
                                          ByRef lOpravnenieStringStruc As OpravnenieStringStruc)
        ' Rows without a user are skipped, and only the first row per user counts. Rows for user 5
        ' with read and write and user 8 with read only give PravaRead "5;8;" and PravaWrite "5;".
        ' PravaDelete gets nothing appended and stays as New left it.
        Dim lTajneCislo As String = ""
        ' Resets the shared list, so ids recorded while opening do not make every row look like a
        ' duplicate.
        uzHladane = ""
        For Each lOpravnenieZaznam As tOpravnenieZaznamBase In lXpOpravnenia
            If lOpravnenieZaznam.Uzivatel IsNot Nothing Then
                lTajneCislo = lOpravnenieZaznam.Uzivatel.Id & ";"
                If uzHladane.Contains(lTajneCislo) Then
                    Continue For
                Else
                    uzHladane = uzHladane & lTajneCislo
                    If lOpravnenieZaznam.ReadRecord Then
                        lOpravnenieStringStruc.PravaRead = lOpravnenieStringStruc.PravaRead & lTajneCislo
                    End If
                    If lOpravnenieZaznam.WriteRecord Then
                        lOpravnenieStringStruc.PravaWrite = lOpravnenieStringStruc.PravaWrite & lTajneCislo
                    End If
                    If lOpravnenieZaznam.DeleteRecord Then
                        lOpravnenieStringStruc.PravaDelete = lOpravnenieStringStruc.PravaDelete & lTajneCislo
                    End If
                End If
            End If
        Next
    End Sub
End Class
