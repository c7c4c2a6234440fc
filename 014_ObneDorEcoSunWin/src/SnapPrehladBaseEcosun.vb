' A Snap report overview for EcoSun. Its constructors pass their arguments unchanged to
' SnapPrehladBase. Before a report is shown, it runs the same own-organization check as the
' dashboard. The save-attachment button first runs the base handler. Then it stores the file named
' by lPrilohaCesta and lPrilohaNazovSuboru as a tPamPriloha on the first object of
' XpCollectionSun1. A tTlacakPam is replaced by its PracovnyPomer, so PAM prints end up on the
' employment record.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO

Public Class SnapPrehladBaseEcoSun
    Inherits SnapPrehladBase


    Public Sub New(volacieokno As bXtraForm, pSnapDataSourceDictionary As SnapDataSourceDictionary,
               typDat As System.Type, kolekcia As XPCollectionSun, lMenoReportu As String, lParentFormName As String,
               lNazovOkna As String)

        MyBase.New(volacieokno, pSnapDataSourceDictionary, typDat, kolekcia, lMenoReportu, lParentFormName, lNazovOkna)
    End Sub

    Public Sub New(volacieokno As bXtraForm, pSnapDataSourceDictionary As SnapDataSourceDictionary,
               typDat As System.Type, panel As uPanelGrid, lMenoReportu As String, lParentFormName As String,
               lNazovOkna As String)

        MyBase.New(volacieokno, pSnapDataSourceDictionary, typDat, panel, lMenoReportu, lParentFormName, lNazovOkna)
    End Sub

    Public Sub New(volacieokno As bXtraForm, pSnapDataSourceDictionary As SnapDataSourceDictionary,
               panel As uPanelGrid, vybrane As Boolean, lMenoReportu As String, lParentFormName As String,
               lNazovOkna As String)

        MyBase.New(volacieokno, pSnapDataSourceDictionary, panel, vybrane, lMenoReportu, lParentFormName, lNazovOkna)
    End Sub

    Public Sub New(volacieokno As bXtraForm, pSnapDataSourceDictionary As SnapDataSourceDictionary,
               lMenoReportu As String, lParentFormName As String, lNazovOkna As String)

        MyBase.New(volacieokno, pSnapDataSourceDictionary, lMenoReportu, lParentFormName, lNazovOkna)
    End Sub


    Public Overrides Sub ValidaciPredZobrazenimReportu()
        ' The base validation runs first, so this check only adds to ZoznamChyb and never clears
        ' Problem.
        MyBase.ValidaciPredZobrazenimReportu()
        'Potrebujem, aby nebol Nothing
        If DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
            Me.ZoznamChyb.AppendLine(MLString.ml_string(2428, "Nemáte vybranú vlastnú firmu v aplikacii."))
            Problem = True
        End If
    End Sub

    Public Overloads Overrides Sub TlacidloUlozitPrilohu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim ulozPrilohuDo As XPObjectObneDor = Nothing

        ' The base handler runs before the fields lPrilohaCesta and lPrilohaNazovSuboru are read,
        ' so whatever it puts in them is what gets attached.
        MyBase.TlacidloUlozitPrilohu_ItemClick(sender, e)

        'Nastavím objekt do ktoreho sa ma subor pridat
        If Me.XpCollectionSun1 IsNot Nothing AndAlso Me.XpCollectionSun1.Count > 0 Then
            ' Only the first object of the collection receives the attachment. If the collection
            ' is Nothing or empty, ulozPrilohuDo stays Nothing and nothing is attached.
            ulozPrilohuDo = CType(Me.XpCollectionSun1.Object(0), XPObjectObneDor)
        End If

        'Ak ide o tlacak PAM -- priloha sa ulozi k pracovnemu pomeru
        If ulozPrilohuDo IsNot Nothing Then
            ' The check compares exact types with Is, so a subclass of tTlacakPam is not
            ' redirected to PracovnyPomer.
            If ulozPrilohuDo.GetType() Is GetType(tTlacakPam) Then ulozPrilohuDo = CType(ulozPrilohuDo, tTlacakPam).PracovnyPomer
            VytvorPamPrilohuZoSuboruRTF(lPrilohaCesta, lPrilohaNazovSuboru, ulozPrilohuDo)
        End If
    End Sub

    ''' <summary>
    ''' Builds one attachment from the file on disk, commits it, adds it to the target's Prilohy
    ''' collection and commits the target.
    ''' </summary>
    Private Sub VytvorPamPrilohuZoSuboruRTF(adresar As String, nazovSuboru As String, ulozPrilohuDo As XPObjectObneDor, Optional in_Uow As UnitOfWorkEcoSun = Nothing)
        Dim priloha As tPamPriloha
        Dim cesta As String = Path.Combine(adresar, nazovSuboru)

        If ulozPrilohuDo Is Nothing Then Return

        ' The attachment is created in the given unit of work if there is one. Otherwise it uses
        ' the target object's session, which is what the call from TlacidloUlozitPrilohu_ItemClick
        ' does, since it passes no in_Uow.
        If Not IsNothing(in_Uow) Then
            priloha = New tPamPriloha(in_Uow)
        Else
            priloha = New tPamPriloha(ulozPrilohuDo.Session)
        End If

        ' The number is the next position as text: a target with 2 attachments gives "3". If
        ' Prilohy is Nothing, Cislo is left unset.
        If ulozPrilohuDo.GetMemberValue("Prilohy") IsNot Nothing Then priloha.Cislo = (ulozPrilohuDo.GetMemberValue("Prilohy").Count + 1).ToString()
        priloha.NazovSuboru = nazovSuboru
        ' The whole file is read into memory as bytes.
        priloha.Data = Subory.FileToByte(cesta)
        Dim info As New FileInfo(cesta)
        priloha.Pripona = info.Extension
        ' DatumPridania records when the attachment was added, while DatumUlozenia keeps the
        ' file's last write time.
        priloha.DatumPridania = Now
        priloha.DatumUlozenia = info.LastWriteTime
        priloha.PovodnaCesta = info.DirectoryName
        priloha.Velkost = info.Length
        priloha.HashCode = Subory.Hash(cesta)
        priloha.Popis = "RTF súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"
        ' The attachment is committed on its own before it is linked, and the target gets a second
        ' commit after the Add.
        priloha.SaveAndCommit()

        ulozPrilohuDo.GetMemberValue("Prilohy").Add(priloha)
        ulozPrilohuDo.SaveAndCommit()
    End Sub

End Class
