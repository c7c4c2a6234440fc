' A dialog for editing the recipient list of a TokenEdit on the calling form. The constructor
' copies the caller's tokens and BindingList values into the local TokenEdit1 and TokenaList. It
' then binds two search lookups: choosing an organization fills the checked list box with that
' organization's mail numbers, and choosing a mail adds it as a token. Checking rows adds or
' removes tKomunikacneCislo objects in TokenaList, and removing a token unchecks its row; the
' rozimZmenu and odoberam flags stop these handlers from retriggering each other. OK or Ctrl+Enter
' copy everything back before closing, and Option Compare Text makes string "=" tests
' case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports System.Drawing
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils


''' <summary>
''' Only the second constructor prepares the caller link, the units of work and the lookups; the
''' first one only builds the designer controls.
''' </summary>
Public Class EditEmailListBox
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Declare Variables"

    ''' <summary>
    ''' The caller's TokenEdit, read once in InitProperties and overwritten in UlozZatvor; its
    ''' EditValue must be a BindingList(Of Object), because both places cast it that way.
    ''' </summary>
    Private odkazTokenEdit1 As DevExpress.XtraEditors.TokenEdit


    Private ktoryTyp As eTypUcastnika

    ''' <summary>
    ''' Session used by edtTo_ValidateToken to resolve a typed address to a stored mail number.
    ''' </summary>
    Private oUnitofwork As UnitOfWorkEcoSun

    ''' <summary>
    ''' Bound as TokenEdit1.EditValue, so it is the working list of recipients; entries are
    ''' tKomunikacneCislo objects or plain strings containing "@" that are not yet matched to a
    ''' stored mail.
    ''' </summary>
    Private TokenaList As New System.ComponentModel.BindingList(Of Object)

    Dim CriteriaOsoby As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Private lorganizacia As tOrganizacia


    ''' <summary>
    ''' Session for the mail lookup query and for ZapisPriZmene; when no organization is given, it
    ''' is a separate new unit of work from oUnitofwork, so the two lookups return objects from
    ''' different sessions.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun

    ''' <summary>
    ''' DataSet vo formate ID,Nazov,Select. vnimom sa prehadzuju
    ''' </summary>
    ''' <remarks></remarks>
    Private DSEmaily As DataTable

    ''' <summary>
    ''' Supplies the rows of the organization lookup; it is set by the constructor before
    ''' InitProperties binds it.
    ''' </summary>
    Public queryOrg As DevExpress.Xpo.XPQuery(Of tOrganizacia)

    ''' <summary>
    ''' Created on first use in BSearchLookUpEditLinq1Maily_EditValueChanged.
    ''' </summary>
    Private oWmailTokenhelper As EmailTokenHelper

    ''' <summary>
    ''' Last seen size of TokenEdit1; edtTo_SizeChanged grows the form by the height difference,
    ''' e.g. 40 to 60 pixels adds 20 to the form height.
    ''' </summary>
    Private sendToEditSize As Size = Size.Empty
    Dim isMessageModified_Renamed As Boolean
    ''' <summary>
    ''' True while code itself changes check states or lookup values, so the change handlers skip
    ''' their work.
    ''' </summary>
    Private rozimZmenu As Boolean = False
    ''' <summary>
    ''' Set by SetCheckUncheck so that the next ItemCheck event skips ZapisPriZmene; the handler
    ''' resets it after skipping once.
    ''' </summary>
    Private odoberam As Boolean = False
#End Region


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        ' This call is required by the Windows Form Designer.
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lParentObject As tOrganizacia, ByVal lTokenEdit1 As DevExpress.XtraEditors.TokenEdit _
                    , ByVal lqueryOrg As DevExpress.Xpo.XPQuery(Of tOrganizacia))
        ' The base form is built before InitializeComponent, as in the other constructor.
        MyBase.New(lAplikaciaWin)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        lorganizacia = lParentObject

        If lorganizacia IsNot Nothing Then
            ' The organization's own session is reused so that mail objects found later belong to
            ' the same unit of work; DirectCast throws if that session is not a UnitOfWorkEcoSun.
            oUnitofwork = DirectCast(lorganizacia.Session, UnitOfWorkEcoSun)

        Else
            oUnitofwork = New UnitOfWorkEcoSun(AplikaciaData)
        End If

        odkazTokenEdit1 = lTokenEdit1
        queryOrg = lqueryOrg

        ' Must run last, because it reads odkazTokenEdit1, queryOrg and lorganizacia, which are
        ' set just above.
        InitProperties()

    End Sub

    ''' <summary>
    ''' Inicializacia sa musi volat az tu lebo sucasti ktora sa bude database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitProperties()
        If lorganizacia IsNot Nothing Then
            EditUnitOfWork = DirectCast(lorganizacia.Session, UnitOfWorkEcoSun)

        Else
            EditUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)
        End If

        ' With List mode, EditValue is the list of token values (objects or strings) instead of a
        ' delimited text.
        TokenEdit1.Properties.EditValueType = TokenEditValueType.List 'lebo ukladame vsade objekt ak org tak string
        TokenEdit1.Properties.DeleteTokenOnGlyphClick = DevExpress.Utils.DefaultBoolean.True
        ' From here on, TokenaList and the editor's value are the same list, so adding to or
        ' removing from TokenaList changes the editor's value.
        TokenEdit1.EditValue = TokenaList

        If odkazTokenEdit1 IsNot Nothing Then
            'presation list sice nejde pouzit lebo nemam pristup k jeho vnutru ale aj tak 
            'tu chceme mat aktualny zoznam tokenov ked otvari formular

            For Each tok As TokenEditToken In odkazTokenEdit1.Properties.Tokens
                ' New token objects with the same Description and Value, so edits in this dialog
                ' leave the caller's tokens untouched until UlozZatvor.
                Dim golfToken As New TokenEditToken(tok.Description, tok.Value)
                TokenEdit1.Properties.Tokens.Add(golfToken)
            Next

            ' Both editors share one popup panel instance.
            TokenEdit1.Properties.PopupPanel = odkazTokenEdit1.Properties.PopupPanel
            '4.-tykama sa zoznamu

            Dim lObjektyType As BindingList(Of Object) = DirectCast(odkazTokenEdit1.EditValue, BindingList(Of Object))

            ' Values are copied one by one; the caller's list itself is not bound here, so Cancel
            ' leaves it unchanged.
            For Each lrobotnik As Object In lObjektyType


                TokenaList.Add(lrobotnik)

            Next

        End If


        '3.-naplni sa zoznam databazovo
        Dim queryMaily As XPQuery(Of tKomunikacneCislo) = DataSpolFun.GetQuery(Of tKomunikacneCislo)(EditUnitOfWork)

        Dim lHlavnycriteria As DevExpress.Data.Filtering.CriteriaOperator

        ' Limits the mail lookup to communication numbers whose TypCisla.TypID equals the integer
        ' of eTypCisla.Mail.
        lHlavnycriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "TypCisla", "TypID"), CInt(eTypCisla.Mail))

        BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, "Nazov", New QueryHelper(queryOrg, Nothing, "New(Oid)", "", ""), String.Empty, _
            New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName, "Mail.Cislo"}, Nothing, 0, 750)
        Dim helpmaily As New QueryHelper(queryMaily, lHlavnycriteria, "New(Oid)", "", "Cislo")

        BindSearchLookUpEditLinq(BSearchLookUpEditLinq1Maily, "Cislo", helpmaily, String.Empty, _
            New String() {"Cislo", "Organizacia.Nazov"}, Nothing, 0, 600)

        ' The flag is cleared before the organization is assigned, so
        ' BSearchLookUpEditOrganizacia_EditValueChanged may run and load the list for the starting
        ' organization.
        rozimZmenu = False
        Me.BSearchLookUpEditOrganizacia.EditValueObject = lorganizacia


    End Sub

    ''' <summary>
    ''' Rebuilds the list box for the current organization; when lorganizacia is Nothing, nothing is
    ''' rebuilt and the previous rows stay.
    ''' </summary>
    Private Sub DajNovyZoznam()

        If lorganizacia IsNot Nothing Then
            ' ByRef, so DSEmaily receives the freshly created table.
            GetDs(DSEmaily)

            NaplnDS(DSEmaily, lorganizacia.Maily, "Cislo", eTypKontaktInfo.Eamil, True, False)
            NapojListBox(DSEmaily, BListBoxEmaily)

        End If
    End Sub


    ''' <summary>
    ''' Vypne prplni 
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <remarks></remarks>
    Private Sub GetDs(ByRef ds As DataTable)
        ' The previous table is disposed before a new one replaces it.
        If ds IsNot Nothing Then
            ds.Dispose()
            ds = Nothing
        End If

        ' All four columns are strings: id holds the Oid as text, name the shown value, selected
        ' "X" or "", and Users is read only by ZmenFontNaPolozke.
        ds = New DataTable
        ds.Columns.Add(New DataColumn("id", Type.GetType("System.String")))
        ds.Columns.Add(New DataColumn("name", Type.GetType("System.String")))
        ds.Columns.Add(New DataColumn("selected", Type.GetType("System.String")))
        ds.Columns.Add(New DataColumn("Users", Type.GetType("System.String")))

    End Sub

    ''' <summary>
    ''' Naplni data set , ceknovali na poradie naplni rovanke tak posle do tokenov a naopak
    ''' </summary>
    ''' <param name="ds">Data set struktura ala id,Nazov,selected</param>
    ''' <param name="XpObj">xalit for query</param>
    ''' <param name="Zobraovacistlpec">Factual pole ktore chceme zobrazit</param>
    ''' <param name="lTypKontaktInfo">Factual pole ktore chceme zobrazit-cislo albo maily</param>
    ''' <remarks></remarks>
    Private Sub NaplnDS(ByVal ds As DataTable, ByVal XpObj As XPCollectionSun, ByVal Zobraovacistlpec As String, ByVal lTypKontaktInfo As eTypKontaktInfo, ByVal mamUz As Boolean, ByVal jeTotelefon As Boolean)
        Dim mam As Boolean
        Dim TextDane As String
        Dim Posledny As String = String.Empty

        ' Mails are taken in descending Cislo order, which sets the row order in the list box.
        Dim lsoCollrka As New DevExpress.Xpo.SortingCollection
        lsoCollrka.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Descending))
        XpObj.Sorting = lsoCollrka
        For Each obj As tKomunikacneCislo In XpObj
            mam = False
            TextDane = obj.GetMemberValue(Zobraovacistlpec).ToString.Trim

            ' Iterates a snapshot, because matching strings are removed from and objects added to
            ' TokenaList inside the loop.
            For Each objKoumm As Object In TokenaList.ToList()
                If TypeOf objKoumm Is String AndAlso DirectCast(objKoumm, String).Contains("@") Then
                    ' A typed string equal to this mail apart from case is swapped for the stored
                    ' object, e.g. a token typed in capitals becomes the tKomunikacneCislo with
                    ' the lowercase Cislo, and its row is checked.
                    If CType(objKoumm, String).ToString.ToUpper.Equals(TextDane.ToUpper) Then
                        '1. skontroluje ak existuje v tokenoch a tu ho nema tak doda
                        If Not ZistiCiexistujetoken(obj) Then
                            TokenEdit1.Properties.Tokens.Add(New DevExpress.XtraEditors.TokenEditToken(TextDane, obj))
                            TokenaList.Add(obj)
                        End If
                        TokenaList.Remove(objKoumm)
                        mam = True
                    End If
                Else
                    ' Non-string entries are compared by late-bound oid against the mail's Oid, so
                    ' an object already in the list marks its row as checked.
                    If objKoumm.oid.Equals(obj.Oid) Then
                        mam = True
                    End If
                End If


            Next
            ' IIf returns Object, hence ToString to store "X" or "" in the selected column.
            ds.Rows.Add(obj.Oid.ToString, TextDane, IIf(mam, "X", "").ToString)

        Next

    End Sub

    Private Sub edtTo_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TokenEdit1.SizeChanged
        Dim curSize As Size = DirectCast(sender, TokenEdit).Size
        Height += curSize.Height - sendToEditSize.Height
        sendToEditSize = curSize
    End Sub

    Private Sub edtTo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TokenEdit1.EditValueChanged
        isMessageModified_Renamed = True
    End Sub

    Private Sub edtTo_ValidateToken(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TokenEditValidateTokenEventArgs) Handles TokenEdit1.ValidateToken
        ' Tokens failing the address-format test are rejected; valid ones get a value here only
        ' when the editor supplied none.
        e.IsValid = Retazce.IsMailAddressValid(e.Description)
        If e.IsValid And e.Value Is Nothing Then
            ' Looks up a stored mail whose Cislo equals the typed text; if none exists, the token
            ' keeps whatever value the editor gives it.
            Dim lKomunikkacneCislo As tKomunikacneCislo = DirectCast(oUnitofwork.FindObject(GetType(tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? and {1}.{2} = ?", "Cislo", "TypCisla", "TypID"), e.Description, eTypCisla.Mail)), tKomunikacneCislo)

            If lKomunikkacneCislo IsNot Nothing Then
                e.Value = lKomunikkacneCislo
            End If
        End If
    End Sub

    Private Sub NapojListBox(ByVal ds As DataTable, ByVal lKtoryListBox As CheckedListBoxControl)

        lKtoryListBox.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnClick
        lKtoryListBox.MultiColumn = True
        lKtoryListBox.SelectionMode = SelectionMode.MultiExtended

        lKtoryListBox.DisplayMember = "name"
        lKtoryListBox.ValueMember = "id"
        ' Makes each column twice the control's width.
        lKtoryListBox.ColumnWidth = lKtoryListBox.Width * 2

        lKtoryListBox.DataSource = ds

        ' Binding does not set check marks, so they are applied from the selected column
        ' afterwards.
        NastavChcecked(lKtoryListBox)
    End Sub

    ''' <summary>
    ''' Copies the selected column into check states; while rozimZmenu is True, the resulting
    ''' ItemCheck events reach ZapisPriZmene, which then does nothing.
    ''' </summary>
    Private Sub NastavChcecked(ByVal lKtoryListBox As CheckedListBoxControl)

        If lKtoryListBox.DataSource IsNot Nothing Then

            rozimZmenu = True
            Dim vv As DataRowView
            Dim i As Integer = 0
            ' Walks items until GetItem returns Nothing, i.e. past the last row.
            Do While lKtoryListBox.GetItem(i) IsNot Nothing

                vv = lKtoryListBox.GetItem(i)
                If vv.Item("selected").ToString.Equals("X") Then
                    lKtoryListBox.SetItemCheckState(i, System.Windows.Forms.CheckState.Checked)
                Else
                    lKtoryListBox.SetItemCheckState(i, System.Windows.Forms.CheckState.Unchecked)
                End If 'stav
                i += 1
            Loop

            rozimZmenu = False
        End If
    End Sub

    Private Sub BSimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrus.Click
        ' Closes without UlozZatvor, so the caller's tokens and list stay as they were.
        Me.Close()
    End Sub


    Private Sub EditUcastniciZoznam_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub EditKontaktUdajeListBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Ctrl+Enter saves like the OK button.
        If e.Control And (e.KeyCode = Keys.Enter) Then
            UlozZatvor()
        End If
    End Sub

    Private Sub EditUcastniciZoznam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Return
        End If

    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonOk.Click
        UlozZatvor()
    End Sub


    ''' <summary>
    ''' Zapise co je a vsetko co meni a zavrie formu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UlozZatvor()
        ' Needs odkazTokenEdit1 from the second constructor; tokens are replaced first, then the
        ' values.
        odkazTokenEdit1.Properties.Tokens.Clear()
        For Each tok As TokenEditToken In TokenEdit1.Properties.Tokens
            Dim golfToken As New TokenEditToken(tok.Description, tok.Value)
            odkazTokenEdit1.Properties.Tokens.Add(golfToken)
        Next
        Dim lObjektyType As BindingList(Of Object) = DirectCast(odkazTokenEdit1.EditValue, BindingList(Of Object))
        ' The caller's BindingList is cleared and refilled in place, so anything bound to that
        ' same instance sees the new contents.
        lObjektyType.Clear()
        For Each lrobotnik As Object In TokenaList
            lObjektyType.Add(lrobotnik)

        Next
        Me.Close()

    End Sub

    Private Sub BListBoxEmaily_ItemCheck(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles BListBoxEmaily.ItemCheck
        ' Skips exactly one check change, the one made by SetCheckUncheck, so it does not reach
        ' ZapisPriZmene.
        If odoberam Then
            odoberam = False
        Else
            ZapisPriZmene(e, BListBoxEmaily)
        End If

    End Sub

    ''' <summary>
    ''' Linear search for a token whose value is a tKomunikacneCislo with the same Oid; it prevents
    ''' a duplicate token when events re-enter the add logic.
    ''' </summary>
    Private Function ZistiCiexistujetoken(ByVal lkomcislo As tKomunikacneCislo) As Boolean
        'pozerni  ci uz nie je priadany , to preto lebo on vola znova changing
        Dim existuje As Boolean = False
        For Each objToke As DevExpress.XtraEditors.TokenEditToken In TokenEdit1.Properties.Tokens
            If objToke.Value IsNot Nothing AndAlso TypeOf objToke.Value Is tKomunikacneCislo AndAlso DirectCast(objToke.Value, Object).oid.equals(lkomcislo.Oid) Then
                existuje = True

                Exit For
            End If

        Next

        Return existuje
    End Function


    ''' <summary>
    ''' Handles a check change made by the user: it updates the row's selected column, resolves the
    ''' row's name to the stored mail, and adds that mail to or removes it from TokenaList.
    ''' </summary>
    Private Sub ZapisPriZmene(ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs, ByVal lkto As CheckedListBoxControl)
        If Not rozimZmenu Then
            Dim vv As DataRowView
            vv = lkto.GetItem(e.Index)
            Dim state As CheckState = e.State
            ' e.State is the new state; anything other than Unchecked stores "X".
            vv("selected") = IIf(state = CheckState.Unchecked, "", "X").ToString


            Dim lIDValue As String = vv("id").ToString
            Dim lCheckItemValue As String = vv("name").ToString
            Dim Nasiel As Boolean = False
            ' The row is matched again by its text and mail type, not by its id column; when
            ' nothing is found, only the selected column changes.
            Dim lObjektKomCislo As tKomunikacneCislo = DirectCast(EditUnitOfWork.FindObject(GetType(tKomunikacneCislo), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? and {1}.{2} = ?", "Cislo", "TypCisla", "TypID"), lCheckItemValue, eTypCisla.Mail)), tKomunikacneCislo)

            If lObjektKomCislo IsNot Nothing Then
                ' 3.- zmeni sa selected samomzrejme
                '4.-natok to treba porovnat z tarbulkou  ak nemam tak vytovor a pridaj
                For Each objKoumm As Object In TokenaList.ToList()
                    ' A typed string equal to the row text counts only when checking: it is
                    ' replaced by the stored object; when unchecking, it stays in the list.
                    If TypeOf objKoumm Is String AndAlso DirectCast(objKoumm, String).Contains("@") Then
                        '1. skontroluje ak existuje v tokenoch a po uziatvatelsky klikne check tak ho at je aj v tokenoch
                        If CType(objKoumm, String).ToString.ToUpper.Equals(lCheckItemValue.ToUpper) Then
                            If state = CheckState.Checked Then
                                '1. skontroluje ak e existuje v tokenoch ak je znaci sa ak nie tak ho moze vymazat
                                If Not ZistiCiexistujetoken(lObjektKomCislo) Then
                                    TokenEdit1.Properties.Tokens.Add(New DevExpress.XtraEditors.TokenEditToken(lCheckItemValue, lObjektKomCislo))
                                    TokenaList.Add(lObjektKomCislo)
                                End If
                                TokenaList.Remove(objKoumm)
                                Nasiel = True
                            Else
                                'nerobim nic 
                            End If
                        End If
                    Else
                        ' Equals on the object itself here, unlike the oid comparison in NaplnDS.
                        If objKoumm.Equals(lObjektKomCislo) Then
                            Nasiel = True
                        End If
                    End If
                Next
                '8-dajz palec aj tu dole je ten isti riesnie ale kedzse nastave aby ak sa da vypnut ak nie zaplnit z db zaroven checkuej v liste asdjytoken
                If state = CheckState.Unchecked Then
                    If Nasiel Then
                        TokenaList.Remove(lObjektKomCislo)
                    End If
                Else
                    If Not Nasiel Then

                        If Not ZistiCiexistujetoken(lObjektKomCislo) Then
                            TokenEdit1.Properties.Tokens.Add(New DevExpress.XtraEditors.TokenEditToken(lCheckItemValue, lObjektKomCislo))
                        End If
                        TokenaList.Add(lObjektKomCislo)
                    End If

                End If
            End If

        End If
    End Sub

    Private Sub BListBoxEmaily_DrawItem(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles BListBoxEmaily.DrawItem
        ZmenFontNaPolozke(e, BListBoxEmaily)
    End Sub

    ''' <summary>
    ''' Checked rows are bold, rows with "X" in Users are underlined, and both styles combine; an
    ''' unchecked row without "X" keeps the default font. The late-bound "=" follows Option Compare
    ''' Text, so "x" also matches.
    ''' </summary>
    Private Sub ZmenFontNaPolozke(ByVal e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs, ByVal lSender As CheckedListBoxControl)
        Dim vv As DataRowView
        vv = lSender.GetItem(e.Index)

        Dim lpoziadvane As Object = vv("Users")

        If lSender.GetItemChecked(e.Index) Then

            If Not IsDBNull(lpoziadvane) AndAlso lpoziadvane = "X" Then
                e.Appearance.Font = New Font(e.Appearance.GetFont, FontStyle.Bold Or FontStyle.Underline)
            Else
                e.Appearance.Font = New Font(e.Appearance.GetFont, FontStyle.Bold)
            End If
        Else
            If Not IsDBNull(lpoziadvane) AndAlso lpoziadvane = "X" Then
                e.Appearance.Font = New Font(e.Appearance.GetFont, FontStyle.Underline)
            End If
        End If
    End Sub

    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
        ' Only user changes reload the list; the assignment made in InitProperties runs with the
        ' flag already False.
        If Not rozimZmenu Then

            lorganizacia = BSearchLookUpEditOrganizacia.EditValueObject
            DajNovyZoznam()

        End If
    End Sub


    ''' <summary>
    ''' Odznaci to v listboxe ked vyhodim token
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TokenEdit1_Properties_TokenRemoved(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TokenEditTokenRemovedEventArgs) Handles TokenEdit1.Properties.TokenRemoved
        ' String tokens with "@" have no row in the list box, so there is nothing to uncheck.
        If TypeOf e.Token.Value Is String AndAlso e.Token.Value.ToString.Contains("@") Then
            '        zbytocnie to nerob len tento test

        Else
            ' Through odoberam, the uncheck does not run ZapisPriZmene, so TokenaList and the
            ' selected column are not touched by this call.
            SetCheckUncheck(e.Token.Value, False)
        End If

    End Sub


    ''' <summary>
    ''' nastavye v listboxe odzanci ihoz a teda odznaci
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SetCheckUncheck(ByVal e As tKomunikacneCislo, Odznac As Boolean)
        ' Matches the row whose id text equals the Oid, sets its check, and stops at the first
        ' match; when no row matches, nothing is checked and the flag is still reset below.
        odoberam = True
        For i As Integer = 0 To BListBoxEmaily.ItemCount - 1
            Dim lVieww As DataRowView = BListBoxEmaily.GetItem(i)

            If lVieww("id").ToString.Equals(e.Oid.ToString) Then
                BListBoxEmaily.SetItemChecked(i, Odznac)

                Exit For
            End If

        Next
        odoberam = False
    End Sub

    Private Sub BSearchLookUpEditLinq1Maily_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSearchLookUpEditLinq1Maily.EditValueChanged
        If Not rozimZmenu Then
            'dal sem token
            If oWmailTokenhelper Is Nothing Then
                oWmailTokenhelper = New EmailTokenHelper
            End If

            If oWmailTokenhelper IsNot Nothing Then
                Dim lpomcze As New List(Of String)

                Dim lkomcislo As tKomunikacneCislo = BSearchLookUpEditLinq1Maily.EditValueObject
                If lkomcislo IsNot Nothing Then
                    ' Passes the editor, the working list, the chosen mail and its Cislo to the
                    ' helper, then checks the matching row without running ZapisPriZmene a second
                    ' time.
                    oWmailTokenhelper.NaplnZoznamzListuHodnotu(TokenEdit1, TokenaList, lkomcislo, lkomcislo.Cislo)

                    SetCheckUncheck(lkomcislo, True)
                End If


            End If
        End If
    End Sub

End Class
