' Imports a semicolon-separated CSV file into Data.tPamPracovnyPomer objects. The browse button
' records the chosen file. The Import button then reads that file line by line and looks up one
' object per row by three key columns. Where it finds a match, it writes the fifth column into
' ICPVznec, and it logs every row to BMemoEditPriebeh. All changes go through the single ImpUow
' unit of work and are committed once, after the last line.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Public Class ImportICPV
    'Pam 2.34.322 - ticket 21899
    Private fi As IO.FileInfo = Nothing
    'Pam 2.32.34 - odstránenie hard coded Windows adresárov
    Private DefaultAdresar As String = String.Empty
    ''' <summary>
    ''' Created once per form, so objects changed by repeated imports accumulate here until
    ''' CommitChanges.
    ''' </summary>
    Public ImpUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = Nothing
    Public WithEvents repositoryLookUpEditZnam As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public lImportovanySubor As String = Nothing

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ImpUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
        ' Skipped in the designer so that runtime setup does not run there.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
    End Sub

    Private Sub BButtonEditImportovanySubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditImportovanySubor.ButtonClick
        Dim dlgOpen As New OpenFileDialog()

        Dim DefaultVyberAdresar As String
        ' An empty DefaultAdresar falls back to the user's Documents folder, and AddBs prepares
        ' the path for InitialDirectory.
        If Not String.IsNullOrEmpty(DefaultAdresar) Then
            DefaultVyberAdresar = Fw.Base.Retazce.AddBs(DefaultAdresar)
        Else
            DefaultVyberAdresar = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        dlgOpen.InitialDirectory = DefaultVyberAdresar

        dlgOpen.Filter = "CSV súbor (*.csv)|*.csv"
        dlgOpen.FilterIndex = 1
        dlgOpen.RestoreDirectory = True
        dlgOpen.Multiselect = False
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            Dim pocet As Integer = dlgOpen.FileNames.Length
            If pocet = 1 Then
                ' Opening the stream only confirms that the file can be read before it is
                ' accepted; the import reopens the file later by path.
                Dim stream As System.IO.Stream = dlgOpen.OpenFile
                If Not stream Is Nothing Then
                    lImportovanySubor = dlgOpen.FileName
                    fi = New IO.FileInfo(lImportovanySubor)
                    Me.BButtonEditImportovanySubor.Text = fi.Name
                    stream.Close()
                    stream.Dispose()
                End If
            End If
        End If
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        ' Does nothing until a file has been chosen through the browse button.
        If fi Is Nothing Then Exit Sub
        Using _sr As IO.StreamReader = New IO.StreamReader(fi.FullName)
            Dim _radek As String
            Dim _rc As String = String.Empty
            Dim _druhPPvSp As String = String.Empty
            Dim _datum As DateTime
            Dim _icpv As String = String.Empty
            Dim pp As Data.tPamPracovnyPomer = Nothing
            Do
                _radek = _sr.ReadLine

                If Not _radek Is Nothing Then
                    Dim _polozky As String() = _radek.Split(";"c)
                    ' Rows whose first field yields no digits, such as a text header, are skipped.
                    _rc = Fw.Base.Retazce.IbaCisla(_polozky(0))
                    If String.IsNullOrEmpty(_rc) Then Continue Do

                    ' Column 1 is the type, column 2 the start date and column 4 the value, and
                    ' column 3 is ignored. A row with fewer than five fields or an unparsable date
                    ' throws, which aborts the import before the commit.
                    _druhPPvSp = _polozky(1)
                    _icpv = _polozky(4)
                    _datum = DateTime.Parse(_polozky(2), System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                    ' The ? placeholders bind in order. For example,
                    ' "801231/1234;X;01.02.2020;;ABC" matches RodneCislo 8012311234, type X and
                    ' start 1 February 2020 under sk-SK, and then sets the value to ABC.
                    pp = CType(ImpUow.FindObject(GetType(Data.tPamPracovnyPomer),
                                    CriteriaOperator.Parse($"{NameOf(Data.tPamPracovnyPomer.Zamestnanec)}.{NameOf(Data.tPamKmen.RodneCislo)}=? And {NameOf(Data.tPamPracovnyPomer.Parametre)}.{NameOf(Data.tPamPracovnyPomerParametre.DruhRLFO)}.{NameOf(Data.tcisDruhRLFO.TypZamestnancaSP)}=? And {NameOf(Data.tPamPracovnyPomer.Zaciatok)}=?",
                                                           _rc, _druhPPvSp, _datum)), Data.tPamPracovnyPomer)
                    If Not pp Is Nothing Then
                        pp.ICPVznec = _icpv
                        Me.BMemoEditPriebeh.Text &= $"PP {pp.Cislo}-{pp.Zamestnanec.PriezviskoMenoTitul} priradené IČPV {pp.ICPVznec}{vbNewLine}"
                        BMemoEditPriebeh.ScrollToCaret()
                    Else
                        Me.BMemoEditPriebeh.Text &= $"Riadok {_radek} - Nenašiel sa pracovný pomer!{vbNewLine}"
                        BMemoEditPriebeh.ScrollToCaret()
                    End If
                End If
            Loop Until _radek Is Nothing
            ' Runs only when every line succeeded, so a failure saves none of the rows.
            ImpUow.CommitChanges()
        End Using
    End Sub
End Class
End Namespace
