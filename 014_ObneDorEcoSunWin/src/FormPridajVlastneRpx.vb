' Lets the user pick a report definition (.Repx file) that is not yet registered for the current
' print-tree node and object, and registers it as a tZoznamRepX record. The constructor scans the
' user's own directory and then the shared one. NaplnColectionSuborov drops files whose names
' already have a matching record, and what remains fills XmlFiles, which backs the grid lookup.
' Pressing Add builds the record in the form's unit of work, derives its NovyIndex from the
' highest index for the same report kind, commits and closes with OK. Option Compare Text makes
' the = name comparisons case-insensitive.
Option Compare Text

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports Obnedor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class FormPridajVlastneRpx
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' One candidate file. File is the display name (with the shared suffix for shared files) and
    ''' is also the lookup's value, FileAndPath is the full path found on disk, and typObjektu
    ''' records which directory the file came from.
    ''' </summary>
    Public Class DefinicnySuborRPX

        Public Property FileAndPath As String
        Public Property File As String
        Public Property typObjektu As ObneDor.Fw.Data.eTypDefSub

        Public Sub New(ByVal lFile As String, ByVal lfileAndPath As String,
                    ByVal leTypDefSub As ObneDor.Fw.Data.eTypDefSub)

            Me.File = lFile
            Me.FileAndPath = lfileAndPath
            Me.typObjektu = leTypDefSub

        End Sub

    End Class

    Private TlacakTree As TlacakForm.TlacakTreeItem
    Private oTlacakObjekt As TlacakObjekt
    Private akyreport As String

    Private lAplikaciaWinAplikaciaDataAktualnyUzivatelLoginMeno As String
    Private lAktuUzivOid As Guid

    ''' <summary>
    ''' Set in FormRozhodni when no candidate file was found, for the caller to read.
    ''' </summary>
    Public PrazdneJe As Boolean = False
    ''' <summary>
    ''' One unit of work serves the whole form: the existence query and the new record both use it,
    ''' and CommitChanges in pridajDoZoznamVlastne saves the record.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Public XmlFiles As New BindingList(Of DefinicnySuborRPX)
    Public ltZaznamRepX As tZoznamRepX

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lTlacakTree As TlacakForm.TlacakTreeItem, ByVal lTlacakObjekt As TlacakObjekt, ByVal lakyreport As String)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        If Systemove.IsDesignMode Then Return

        TlacakTree = lTlacakTree
        oTlacakObjekt = lTlacakObjekt
        akyreport = lakyreport

        lAplikaciaWinAplikaciaDataAktualnyUzivatelLoginMeno = AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno
        lAktuUzivOid = AplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid

        Uow = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)

        ' The list must be filled before the lookup is bound and before FormRozhodni checks
        ' whether it is empty.
        dajZoznamRepx()
        VytvorLookupEdit()

        Me.Text = Me.Text & "  [" & akyreport & "]"

        FormRozhodni()

    End Sub

    Private Sub VytvorLookupEdit()

        BGridLookUpEdit1.Properties.DataSource = XmlFiles

        BGridLookUpEdit1.Properties.ValueMember = "File"

        BGridLookUpEdit1.Properties.DisplayMember = "File"
        BGridLookUpEdit1.Properties.View.Columns.Clear()

        Dim col1 As New GridColumn
        col1.FieldName = "File"
        col1.Caption = "Definícia"
        col1.VisibleIndex = 0
        col1.Width = 100
        BGridLookUpEdit1.Properties.View.Columns.Add(col1)

        col1 = New GridColumn
        col1.FieldName = "typObjektu"
        col1.Caption = "typObjektu"
        ' The column stays in the view but is hidden; the path column below is added only in debug
        ' mode.
        col1.VisibleIndex = -1
        col1.Width = 10
        BGridLookUpEdit1.Properties.View.Columns.Add(col1)

        If Systemove.IsDebugMode Then
            col1 = New GridColumn
            col1.FieldName = "FileAndPath"
            col1.Caption = "Path\filename"
            col1.VisibleIndex = 2
            col1.Width = 200
            BGridLookUpEdit1.Properties.View.Columns.Add(col1)
        End If

        ' Preselects the first file. With no files, Add stays disabled because there is nothing to
        ' register.
        If XmlFiles.Count > 0 Then
            BGridLookUpEdit1.EditValue = XmlFiles(0).File
        Else
            BSimpleButtonPridaj.Enabled = False
        End If

        BGridLookUpEdit1.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup

    End Sub

    Private Sub dajZoznamRepx()
        'prefix
        Dim prefixNev As String = "frmReportPreview" & "_" & TlacakTree.NodeNazov

        Dim RepxFiles As ReadOnlyCollection(Of String)
        Dim koncovka = "Repx"
        ' For akyreport X the mask is *.X.Repx, and only the top level of each directory is
        ' searched.
        Dim koncovkaVyraz As String = "*." & akyreport & "." & koncovka

        'UZIVATELSKE
        Dim uzivatel As String = String.Empty
        If AplikaciaWin.AplikaciaData.AktualnyUzivatel Is Nothing Then
            uzivatel = "(All)"
        Else
            uzivatel = lAplikaciaWinAplikaciaDataAktualnyUzivatelLoginMeno
        End If

        ' Own definitions are read first (False), then shared ones (True), so own files come first
        ' in the lookup.
        Dim Cesta As String = AplikaciaWin.AplikaciaData.Cesty.UsersDir(prefixNev, False, uzivatel, "", False)
        RepxFiles = FastDirectoryEnumerator.GetFiles(Cesta, FileIO.SearchOption.SearchTopLevelOnly, koncovkaVyraz)
        NaplnColectionSuborov(RepxFiles, ObneDor.Fw.Data.eTypDefSub.Vlastne)

        Cesta = AplikaciaWin.AplikaciaData.Cesty.UsersDir(prefixNev, True, uzivatel, "", False)
        RepxFiles = FastDirectoryEnumerator.GetFiles(Cesta, FileIO.SearchOption.SearchTopLevelOnly, koncovkaVyraz)
        NaplnColectionSuborov(RepxFiles, ObneDor.Fw.Data.eTypDefSub.Spolocne)
    End Sub

    Private Sub NaplnColectionSuborov(ByVal RepxFiles As ReadOnlyCollection(Of String), leTypDefSub As ObneDor.Fw.Data.eTypDefSub)

        Dim uzivatelOid As Guid = Guid.Empty
        If leTypDefSub = ObneDor.Fw.Data.eTypDefSub.Vlastne Then
            uzivatelOid = lAktuUzivOid
        End If

        Dim xCriteria As CriteriaOperator
        ' Finds records already registered for this node, the upper-cased object name, the type
        ' and the user. Shared records carry Guid.Empty, so uzivatelOid stays empty for them,
        ' matching what pridajDoZoznamVlastne stores.
        xCriteria = CriteriaOperator.Parse("Index = ? and TlacakObjekt = ? and TypRepx =? and UizvatelOid =? ",
                                                TlacakTree.ParentIndex, oTlacakObjekt.NazovObjektu.ToUpper, leTypDefSub, uzivatelOid)
        Dim aaa As New ObneDor.Fw.Data.XPCollectionSun(Uow, GetType(tZoznamRepX), xCriteria)

        Dim nieJePrida As Boolean = False
        Dim predvypnutenyRepxName As String
        For Each rpxFile In RepxFiles
            nieJePrida = False
            predvypnutenyRepxName = My.Computer.FileSystem.GetFileInfo(rpxFile).Name
            ' The name is everything before the first dot, e.g. Zostava.X.Repx gives Zostava.
            ' Shared files get the suffix so they match how their records are named.
            predvypnutenyRepxName = Split(predvypnutenyRepxName, ".")(0)
            If leTypDefSub = ObneDor.Fw.Data.eTypDefSub.Spolocne Then predvypnutenyRepxName += " (Spoločné)"

            For Each vymazanyZaznam As tZoznamRepX In aaa
                ' Under Option Compare Text this match ignores case. A match means the file is
                ' already registered, so it is left out.
                If vymazanyZaznam.Nazov = predvypnutenyRepxName Then
                    nieJePrida = True
                    Exit For
                End If
            Next

            If Not nieJePrida Then
                Dim definicnySubor As New DefinicnySuborRPX(predvypnutenyRepxName, rpxFile, leTypDefSub)
                XmlFiles.Add(definicnySubor)
            End If

        Next

    End Sub

    Public Sub pridajDoZoznamVlastne()

        ltZaznamRepX = New tZoznamRepX(Uow)
        ltZaznamRepX.Oid = Guid.NewGuid
        ltZaznamRepX.Index = TlacakTree.ParentIndex
        ltZaznamRepX.AkyReport = akyreport


        ltZaznamRepX.Popis = BMemoEdit1.Text

        ' Takes the highest NovyIndex for this report kind across all nodes, whose last two digits
        ' are the counter. E.g. 8012306 gives 06, so the new index gets counter 07.
        Dim vyjednejCislo As Integer = maxcisloZaz()
        Dim supercislo As String = "0"
        If vyjednejCislo <> 0 Then
            supercislo = CStr(vyjednejCislo).Substring(CStr(vyjednejCislo).Length - 2)
        End If
        ' Two digits allow at most 99. When the limit is hit, the record created above is never
        ' committed.
        If CInt(supercislo) = 99 Then
            ObneDor.Fw.Win.Info.Zakaz("Nie je možné pridať ďalšie vlastné zostavy")
            Exit Sub
        Else
            vyjednejCislo = DajDalsiIndex(ltZaznamRepX.Index, CInt(supercislo))
        End If

        ltZaznamRepX.NovyIndex = vyjednejCislo
        ltZaznamRepX.Nazov = BGridLookUpEdit1.EditValue.ToString

        ' EditValue holds only the name, so the type is recovered from the suffix added in
        ' NaplnColectionSuborov.
        If ltZaznamRepX.Nazov.Contains(" (Spoločné)") Then
            ltZaznamRepX.TypRepx = ObneDor.Fw.Data.eTypDefSub.Spolocne
            ltZaznamRepX.UizvatelOid = Guid.Empty
        Else

            ltZaznamRepX.TypRepx = ObneDor.Fw.Data.eTypDefSub.Vlastne
            ltZaznamRepX.UizvatelOid = lAktuUzivOid
        End If

        ltZaznamRepX.TlacakObjekt = oTlacakObjekt.NazovObjektu.ToUpper

        Uow.CommitChanges()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Concatenates 8, the parent index padded to four digits, and the previous counter plus one
    ''' padded to two. E.g. parent 123 and previous 6 give "8012307". Parent indexes of other
    ''' lengths, or a counter that reaches 100, append nothing. The string is converted to Integer
    ''' on return.
    ''' </summary>
    Private Function DajDalsiIndex(ByVal indexRodica As Integer, ByVal predoslyIndex As Integer) As Integer

        Dim zostavaDale As String = ""
        zostavaDale += "8"
        Select Case CStr(indexRodica).Length
            Case 4
                zostavaDale += CStr(indexRodica)
            Case 3
                zostavaDale += "0"
                zostavaDale += CStr(indexRodica)
        End Select

        predoslyIndex += 1
        Select Case CStr(predoslyIndex).Length
            Case 1
                zostavaDale += "0"
                zostavaDale += CStr(predoslyIndex)
            Case 2
                zostavaDale += CStr(predoslyIndex)
        End Select

        Return zostavaDale

    End Function

    Private Function maxcisloZaz() As Integer
        ' Takes the maximum only over records with the same AkyReport, not the same parent index.
        Dim aaa = Uow.Evaluate(GetType(tZoznamRepX), CriteriaOperator.Parse("Max(NovyIndex)"), CriteriaOperator.Parse("AkyReport=?", akyreport))
        Return aaa
    End Function

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridaj.Click
        pridajDoZoznamVlastne()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BGridLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEdit1.EditValueChanged
        ' Add is enabled only while a file is selected.
        BSimpleButtonPridaj.Enabled = IIf(BGridLookUpEdit1.EditValue Is Nothing, False, True)
    End Sub

    Private Sub FormRozhodni()
        ' Warns once when neither directory yielded a new file.
        If XmlFiles.Count = 0 Then
            ObneDor.Fw.Win.Info.Vystraha("Nie sú definované žiadne nové vlastné ani spoločné zostavy.", "[" & akyreport & "]")
            PrazdneJe = True
        End If
    End Sub

    Private Sub FormPridajVlastneRpx_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return


    End Sub
End Class
