' Lets the user pick an image file, previews it, builds a target file name and copies the file
' into a target directory, returning the stored name and full path through read-only properties
' when the form closes with OK. One constructor works with an UpanelObrazky panel, whose
' parameters supply the target directory, name prefix, postfix and last browse folder and receive
' updates back; the other works from a bare target directory. In shared-image mode (mamUniversal)
' the postfix lookup is disabled and the name comes from the chosen file. DajNazovSuboru rebuilds
' the name after every postfix or file change, and the save handler validates, resolves an
' existing target, copies and notifies the panel. Two shared helpers are also usable without the
' form: one picks the next free numeric suffix and one deletes suffixed variants to free a base
' name.
Imports System.IO
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

Public Class NovyObrazok
    Inherits bXtraForm

    Public editobject As ObneDor.Fw.Data.XPObjectObneDor
    ''' <summary>
    ''' Unit of work backing the postfix lookup query; both constructors create it before
    ''' InitializeObj needs it.
    ''' </summary>
    Private PomUnitOfWork As Data.UnitOfWorkSun
    Private UpanelObrazky As UpanelObrazky
    ''' <summary>
    ''' True for shared-image mode: the postfix lookup is disabled, the name is taken from the
    ''' picked file with underscores turned into hyphens, and an existing target is kept rather than
    ''' replaced.
    ''' </summary>
    Private mamUniversal As Boolean
    Private Universalname As String
    ''' <summary>
    ''' Source file for the copy; preset by the panel constructor in shared mode, replaced by the
    ''' browse button, and required to exist before saving.
    ''' </summary>
    Private OpenFile As FileInfo

    ''' <summary>
    ''' Stays True for the panel constructor; the directory-only constructor sets it False, and
    ''' InitializeObj, DajNazovSuboru and DajNazovSuboruPriDuplicite branch on it to choose between
    ''' panel values and fields.
    ''' </summary>
    Private mamUpanelObrazky As Boolean = True

    ''' <summary>
    ''' Target directory used only when there is no panel; otherwise UpanelObrazky.VyslednyAdresar
    ''' is used.
    ''' </summary>
    Private vyslednyAdresar As String

    ''' <summary>
    ''' Postfix text of the last non-empty lookup selection; forms the name when there is no panel.
    ''' </summary>
    Private textPostfixu As String
    ''' <summary>
    ''' Set only after a successful save, together with obrazokSuborPlnaCesta; both stay Nothing
    ''' when the form is cancelled or the copy fails.
    ''' </summary>
    Private obrazokNazov As String
    Private obrazokSuborPlnaCesta As String

    ''' <summary>
    ''' The panel is stored before InitializeObj, which reads the panel's saved postfix and target
    ''' directory.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUpanelObrazky As UpanelObrazky, ByVal lmamUniversal As Boolean, ByVal lUniversalname As String)
        MyBase.New(lAplikaciaWin)

        PomUnitOfWork = New Data.UnitOfWorkSun(lAplikaciaWin.AplikaciaData)
        Me.UpanelObrazky = lUpanelObrazky
        Me.mamUniversal = lmamUniversal

        InitializeComponent()

        ' Shared mode hides one layout item and shows another; normal mode does the opposite.
        If mamUniversal Then
            Me.Name = "Spoločný obrazok zmena"
            BLabel2.Text = My.Resources.Resources.Spoločný
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLabel2.Text = ""
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        Me.Universalname = lUniversalname '//Universalname jednoznacny nazov.
        If mamUniversal Then
            ' Plain concatenation, so the panel's VyslednyAdresar has to end with a path separator
            ' to point inside it. The existing shared file is preset as the source, so saving can
            ' proceed without browsing.
            Dim VyberSubor As String = lUpanelObrazky.VyslednyAdresar & lUniversalname
            Me.OpenFile = New FileInfo(VyberSubor)
            Me.PictureView1.Inicialize(lAplikaciaWin, lUpanelObrazky, VyberSubor, True)
            ' Fills the name box from the preset file right away, since no browse event will do
            ' it.
            Me.DajNazovSuboru()
        Else
            ' Without a shared file the preview starts empty until the user browses.
            Me.PictureView1.Inicialize(lAplikaciaWin, lUpanelObrazky, Nothing, True)
        End If

        InitializeObj()
    End Sub

    ''' <summary>
    '''   Dodatocna moznost pouzitia formulara pre import obrazkov, a iny ucel, vratane moznosti vratit obrazkovy subor.
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="vyslednyAdresar"></param>
    ''' <param name="lmamUniversal"></param>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal vyslednyAdresar As String, ByVal lmamUniversal As Boolean)
        MyBase.New(lAplikaciaWin)

        Me.vyslednyAdresar = vyslednyAdresar

        Me.mamUniversal = lmamUniversal

        ' UpanelObrazky stays Nothing in this mode.
        mamUpanelObrazky = False

        InitializeComponent()

        If mamUniversal Then
            Me.Name = "Spoločný obrazok zmena"
            BLabel2.Text = My.Resources.Resources.Spoločný
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLabel2.Text = ""
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        PomUnitOfWork = New Data.UnitOfWorkSun(lAplikaciaWin.AplikaciaData)

        InitializeObj()
    End Sub

#Region "priprav Vystupne hodnoty"

    Public ReadOnly Property Obrazok As String
        Get
            Return obrazokNazov
        End Get
    End Property

    Public ReadOnly Property ObrazokPlnaCesta As String
        Get
            Return obrazokSuborPlnaCesta
        End Get
    End Property

#End Region

    ''' <summary>
    ''' In shared mode the lookup is only disabled; otherwise it is bound to the tPostfixObrazky
    ''' query showing Text and Popis, and with a panel the record whose Text equals the panel's
    ''' saved postfix is preselected, so the last used postfix carries over between uses of the
    ''' form.
    ''' </summary>
    Private Sub InitializeObj()
        If mamUniversal Then
            BSearchLookUpEditLinqPostfixu.Enabled = False
        Else
            Dim pomQH As New Data.QueryHelper(New DevExpress.Xpo.XPQuery(Of Data.tPostfixObrazky)(PomUnitOfWork), Nothing, "New(Oid)", "", "")
            SpolFun.BindSearchLookUpEditLinq(BSearchLookUpEditLinqPostfixu, "Text", pomQH, "", New String() {"Text", "Popis"}, Nothing, 0, 500)

            If mamUpanelObrazky Then
                BSearchLookUpEditLinqPostfixu.EditValueObject = CType(PomUnitOfWork.FindObject(GetType(Data.tPostfixObrazky), DevExpress.Data.Filtering.CriteriaOperator.Parse("Text = ?", UpanelObrazky.ObrazkyParametre.TextPostfixu)), Data.tPostfixObrazky)
            End If
        End If

        ' This directory box later forms the first half of the save path.
        BTextEdit1.Text = If(mamUpanelObrazky, Me.UpanelObrazky.VyslednyAdresar, vyslednyAdresar)
    End Sub

    ''' <summary>
    ''' Only a non-empty Guid key updates textPostfixu and the panel's remembered postfix; clearing
    ''' the lookup keeps the previous postfix, yet the name is rebuilt either way.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqPostfixu_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqPostfixu.EditValueChanged
        If Data.DataSpolFun.MaHodnotu(BSearchLookUpEditLinqPostfixu.EditValue) Then
            If CType(BSearchLookUpEditLinqPostfixu.EditValue, Guid) <> Guid.Empty Then
                textPostfixu = CType(BSearchLookUpEditLinqPostfixu.EditValueObject, Data.tPostfixObrazky).Text
                If mamUpanelObrazky Then
                    UpanelObrazky.ObrazkyParametre.TextPostfixu = textPostfixu
                End If
            End If
        End If

        DajNazovSuboru()
    End Sub

    ''' <summary>
    ''' Example with a panel whose prefixNazov is AB, postfix X and a picked photo.png: AB_X.png,
    ''' then AB_X_1.png if AB_X.png already exists in the target directory, then uppercased to
    ''' AB_X_1.PNG. Without a panel the prefix is absent, giving _X.png. Shared mode uses the picked
    ''' file's name with hyphens and skips the duplicate check.
    ''' </summary>
    Private Sub DajNazovSuboru()
        If mamUniversal Then
            BTextEdit2.Text = OpenFile?.Name.Replace("_", "-")
        Else
            BTextEdit2.Text = If(mamUpanelObrazky, Me.UpanelObrazky.prefixNazov & "_" & UpanelObrazky.ObrazkyParametre.TextPostfixu, String.Format("_{0}", textPostfixu))
            ' Before any file is picked the proposed name has no extension.
            If OpenFile IsNot Nothing Then BTextEdit2.Text = BTextEdit2.Text & OpenFile.Extension

            ' The duplicate check sees the name before it is uppercased.
            BTextEdit2.Text = DajNazovSuboruPriDuplicite(BTextEdit2.Text)
        End If
        BTextEdit2.Text = Subory.VratKorektnyNazovSuboru(BTextEdit2.Text.ToUpper, "_"c)
    End Sub

#Region "DajNazovSuboruPriDuplicite - aby nadobudol novy nazov suboru, ktory neni vo vysledovom adresari duplicitou."

    ''' <summary>
    ''' Resolves the target directory from the panel or the field and delegates; an empty name stays
    ''' empty.
    ''' </summary>
    Private Function DajNazovSuboruPriDuplicite(pSubor As String) As String
        If pSubor.IsEmpty Then
            Return String.Empty
        End If

        Dim pVyslednyAdresar As String = If(mamUpanelObrazky, Me.UpanelObrazky.VyslednyAdresar, vyslednyAdresar)

        Return DajNazovSuboruPriDupliciteCore(pVyslednyAdresar, pSubor)
    End Function

    ''' <summary>
    '''   - Vrati novyNazovSuboru. Prida index za nazov.
    '''   - napr .: subor.jpg vrati subor_1.jpg
    '''   - napr .: subor_01.jpg vrati subor_01_1.jpg
    ''' </summary>
    ''' <param name="pVyslednyAdresar">Kde hladat dupliciky.</param>
    ''' <param name="pSubor">Povodny nazov suboru.</param>
    ''' <returns></returns>
    Public Shared Function DajNazovSuboruPriDuplicite(pVyslednyAdresar As String, pSubor As String) As String
        Return DajNazovSuboruPriDupliciteCore(pVyslednyAdresar, pSubor)
    End Function

    ''' <summary>
    '''   - Vrati novyNazovSuboru. Prida index za nazov.
    '''   - napr .: subor.jpg vrati subor_1.jpg
    '''   - napr .: subor_01.jpg vrati subor_01_1.jpg
    ''' </summary>
    ''' <param name="pVyslednyAdresar">Kde hladat dupliciky.</param>
    ''' <param name="pSubor">Povodny nazov suboru.</param>
    ''' <returns></returns>
    Private Shared Function DajNazovSuboruPriDupliciteCore(pVyslednyAdresar As String, pSubor As String) As String
        Dim novyNazovSuboru As String

        If pSubor.IsEmpty Then
            Return String.Empty
        End If

        Dim duplSubor As New FileInfo(IO.Path.Combine(pVyslednyAdresar, pSubor))

        ' A free name is returned unchanged, so a suffix is only added on a real clash.
        If duplSubor.Exists = False Then
            '// Subor neexistuje
            Return pSubor
        End If

        Dim vyslednyAdresarFI As New DirectoryInfo(duplSubor.DirectoryName)

        Dim filenameNoExtension As String = IO.Path.GetFileNameWithoutExtension(duplSubor.Name)
        ' Lists only top-level files shaped like name_anything.ext, such as PIC_1.JPG or
        ' PIC_01.JPG for PIC.JPG.
        Dim files As FileInfo() = vyslednyAdresarFI.GetFiles(String.Format("{0}_*{1}", filenameNoExtension, duplSubor.Extension), searchOption:=SearchOption.TopDirectoryOnly)

        '// vypisat nazvy filov, ktore obsahuju indexy aj napr subor_01.jpg
        Dim zoznamIndexov As List(Of Integer) = (From obr As FileInfo In files Select CInt(obr.Name.Replace(String.Format("{0}_", filenameNoExtension.ToUpper), "").Replace(duplSubor.Extension.ToUpper, ""))).ToList
        zoznamIndexov.Sort()

        ' The part between name_ and the extension is read with CInt, so each match must carry a
        ' numeric remainder. The loop walks sorted indexes while they run without a gap from 1 and
        ' takes the first missing one: existing 1, 2, 4 gives index 1, then 2, stops at 4 because
        ' 4 > 3, result 3; existing 2, 3 stops at once, result 1; repeated 1, 1 gives 2.
        Dim index As Integer = 0
        For Each i As Integer In zoznamIndexov
            If i > index + 1 Then
                Exit For
            Else
                index = i
            End If
        Next i

        index += 1

        ' The suffix goes after the original base name, e.g. PIC.JPG becomes PIC_3.JPG.
        novyNazovSuboru = String.Format("{0}_{1}{2}", filenameNoExtension, index, duplSubor.Extension)

        Return novyNazovSuboru
    End Function

#End Region

#Region "VymazDuplicitneSuboryADajNazovNoveho - Vymaze subory z adresar, ktore mali duplikáty."

    ''' <summary>
    ''' Frees a base name for reuse by deleting every top-level file in the directory that shares
    ''' it, then returns that base name with pSubor's extension.
    ''' </summary>
    Public Shared Function VymazDuplicitneSuboryADajNazovNoveho(pVyslednyAdresar As String, pSubor As String) As String
        Return VymazDuplicitneSuboryADajNazovNovehoCore(pVyslednyAdresar, pSubor)
    End Function

    Private Shared Function VymazDuplicitneSuboryADajNazovNovehoCore(pVyslednyAdresar As String, pSubor As String) As String
        Dim novyVysledokSuboru As String
        Dim novyVysledokSuborTemp As String

        '// fn PriavDajPovodnyNazovPreNazvyZNoveLinePostfix
        Dim PriavDajPovodnyNazovPreNazvyZNoveLinePostfix As Func(Of String, String) =
            Function(Nazov As String) As String
                If Nazov.Count(Function(c As Char) c = "_"c) > 1 Then
                    '// Nech z: str._ss.cas_erte_sdfd.jpg vrati: Str._ss.cas_erte_sdfd
                    '//  ale nahradi: Str._ss.cas_erte.jpg vrati "Str._ss.cas_erte"
                    '// 21.01.2022 - zmena oproti originale. Nie IndexOf ale LastIndexOf('_')
                    '//  Lebo NAME_013 zahlasuje iba NAME. To znamena, ze taktiez hladaie ale vymaze iny NAME_002.jpg
                    Dim Index As Integer = Nazov.LastIndexOf("_"c)
                    If Index >= 0 Then
                        Return Nazov.Substring(0, Index)
                    End If
                End If

                '//  Nech z: str2 vrati str .
                Return IO.Path.GetFileNameWithoutExtension(Nazov)
            End Function

        If pSubor.IsEmpty Then
            Return String.Empty
        End If

        Dim extension As String = IO.Path.GetExtension(pSubor)

        '// ziskat zakladny nazov suboru. Napr: [POVODNY_NAZOV_SUBORU]_02.jpg.
        '//  Hlada subory v nazve: [POVODNY_NAZOV_SUBORU]  
        novyVysledokSuborTemp = PriavDajPovodnyNazovPreNazvyZNoveLinePostfix.Invoke(pSubor)

        '// Zaskrtnut aby nehák subory, ktore neobsahuju pridany vyraz. Potrebne len ak zadany subor zacina s [PridanyVyraz].
        If novyVysledokSuborTemp = pSubor Then
            ' Reached only when pSubor has no extension and at most one underscore, since every
            ' other case shortens the name; nothing is deleted then.
            Return pSubor
        End If

        '// Subory, co obsahuju zakladny nazov.
        Dim files As List(Of String) = Directory.GetFiles(pVyslednyAdresar) _
                                                .Select(Function(x) System.IO.Path.GetFileName(x)) _
                                                .Where(Function(x) x.Contains(novyVysledokSuborTemp)) _
                                                .ToList()

        '// Co obsahuju zakladny nazov, ale ich povodny nazov <> sa zhoduje s povodny nax. 
        '// zmazat duplicitny subor, aby mohol vzniknut novy subor.
        files = files.Where(Function(x) PriavDajPovodnyNazovPreNazvyZNoveLinePostfix.Invoke(x) = novyVysledokSuborTemp).ToList()
        ' Candidates contain the base text (case-sensitive) and have that same base. Example for
        ' IMG_X_2.JPG with base IMG_X: IMG_X_1.JPG, IMG_X_7.PNG and IMG_X.JPG itself are deleted,
        ' IMG_XY_1.JPG is kept, and IMG_X.JPG is returned. Delete failures are swallowed, so a
        ' locked file stays without notice.
        For Each fileTemp As String In files
            Try
                Dim filePhysical As String = System.IO.Path.Combine(pVyslednyAdresar, String.Format("{0}", fileTemp))
                If System.IO.File.Exists(filePhysical) Then
                    '// Vymaze duplicitny subor aby mohlot vzniknut novy.
                    System.IO.File.Delete(filePhysical)
                End If
            Catch ex As Exception
            End Try
        Next

        ' The extension comes from pSubor, whatever the deleted files used.
        novyVysledokSuboru = String.Format("{0}{1}", novyVysledokSuborTemp, extension)
        Return novyVysledokSuboru
    End Function

#End Region

    ''' <summary>
    ''' Shows the picked file's name and folder, loads the preview, stores the folder in the panel
    ''' parameters as the next starting directory, and rebuilds the target name so its extension and
    ''' duplicate suffix follow the new file.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim openFichsierFileDialog1 As New OpenFileDialog
        openFichsierFileDialog1.FilterIndex = 1

        openFichsierFileDialog1.InitialDirectory = UpanelObrazky.ObrazkyParametre.AdresarVyberu

        If openFichsierFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim VyberSubor As String = openFichsierFileDialog1.FileName
            Me.OpenFile = New FileInfo(VyberSubor)
            BTextEdit3.Text = Me.OpenFile.Name
            BTextEdit4.Text = Me.OpenFile.DirectoryName
            Me.PictureView1.Inicialize(Me.AplikaciaWin, Me.UpanelObrazky, VyberSubor, True)
            UpanelObrazky.ObrazkyParametre.AdresarVyberu = IO.Path.GetDirectoryName(VyberSubor)
            Me.DajNazovSuboru()
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Requires an existing source file and, outside shared mode, a chosen postfix; the target path
    ''' is built from the directory and name boxes.
    ''' </summary>
    Private Sub BSimpleButtonUlozObrazok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozObrazok.Click
        If Me.OpenFile IsNot Nothing AndAlso Me.OpenFile.FullName IsNot Nothing AndAlso Me.OpenFile.Exists Then
        Else
            Info.Vystraha(My.Resources.Vyberte_si_súbor)
            Exit Sub
        End If

        If mamUniversal = False Then
            If BSearchLookUpEditLinqPostfixu.EditValueObject Is Nothing Then
                Info.Vystraha(My.Resources.Vyberte_si_postfix_k_suboru)
                BSearchLookUpEditLinqPostfixu.Select()
                Exit Sub
            End If
        End If

        Dim novysubor As String
        If mamUniversal Then
            ' Shared names get underscores replaced with hyphens here as well, whatever the name
            ' box holds.
            novysubor = Path.Combine(BTextEdit1.Text, BTextEdit2.Text.Replace("_", "-"))
        Else
            novysubor = Path.Combine(BTextEdit1.Text, BTextEdit2.Text)
        End If
        Dim uspechovacita As Boolean = False 'Lebo mazal a potrebujem zistit ci uz mazal
        Dim Vystraha As Boolean = False 'nepodarilo sa zapisat
        Dim ReadyOnly As Boolean = False 'nepodarilo sa zmazat
        Dim sa As FileInfo
        sa = New FileInfo(novysubor)
        ' In shared mode an existing target is kept and the copy skipped, while the panel still
        ' gets the name and the form still closes with OK. Otherwise the user confirms
        ' replacement; the panel's entry for that name is switched off before the delete, and
        ' declining leaves everything as it was.
        If sa.Exists Then
            If mamUniversal Then
                ReadyOnly = True
            Else
                If Info.Yn(My.Resources.Pozor_takýto_súbor_už_existuje, sa.Name, sa.DirectoryName) Then
                    UpanelObrazky?.VypniZapniObrazok(sa.Name.ToUpper, False)
                    Try
                        System.IO.File.Delete(novysubor)
                        uspechovacita = True
                    Catch ex As Exception
                        Vystraha = True
                    End Try
                Else
                    Exit Sub
                End If
            End If
        End If

        ' A failed delete stops here, before any copy.
        If Vystraha Then
            Info.Vystraha(My.Resources.Nepodarilo_sa_mi_zmazať_súbor, sa.Name, sa.DirectoryName)
            Exit Sub
        Else
            Vystraha = False

            Try
                If ReadyOnly Then
                Else
                    ' File.Copy does not overwrite, so a target that still exists makes it throw;
                    ' that is caught and reported below.
                    File.Copy(Me.OpenFile.FullName, novysubor)
                    UpanelObrazky?.AktualizujObjektLog()
                End If
            Catch ex As Exception
                Vystraha = True
            End Try

            ' Panel updates run even when the copy failed: shared mode passes the new name, normal
            ' mode appends the file entry, ignoring a FileNotFoundException from the conversion,
            ' and switches its image back on.
            If mamUpanelObrazky Then
                If mamUniversal Then
                    Me.UpanelObrazky.MenimUniverzalnyNazov(BTextEdit2.Text)
                Else
                    Try
                        Me.UpanelObrazky.FileListN.Add(Me.UpanelObrazky.ConvertToExplorerFile(sa, Nothing))
                    Catch ex As FileNotFoundException
                    End Try

                    Me.UpanelObrazky.VypniZapniObrazok(sa.Name.ToUpper(), True)
                End If
            End If

            ' On failure the form stays open so the path or name can be changed and the save
            ' retried.
            If Vystraha Then
                Info.Vystraha(My.Resources.Nepodarilo_sa_mi_zapísať_súbor, "Názov: " & sa.Name, "Cesta: " & sa.DirectoryName,
                    "Je potrebné nastaviť správnu cestu. Menu: Systém -> Nastavenia aplikácie -> EcoSun -> Cesta pre obrázky")
            Else
                ' The name output is uppercased; the path output keeps the FileInfo's full path as
                ' built.
                obrazokNazov = sa.Name.ToUpper
                obrazokSuborPlnaCesta = sa.FullName

                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releases the preview control and drops the source file reference once the form is disposed.
    ''' </summary>
    Private Sub NovyObrazok_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        PictureView1?.Dispose()
        OpenFile = Nothing
    End Sub

End Class
