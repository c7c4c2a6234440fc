' Edits the per-movement-type settings for six document category columns, each with its own name
' and an on/off flag, and then applies them to the grid column lists of the matching document
' table. The shared OknoDokladStlpce finds or creates the settings record, opens this form on it
' and, after OK, calls DoplnStlpecNazov once per category and commits UowStlpce once at the end.
' Inside the form, the constructor binds the editors to the record. Load then calls the six check
' box handlers so that each name box is enabled only while its column is switched on.
Imports ObneDor.Fw.Win.BindEditHelper
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars

Public Class EditParametreDokladStlpce
    Inherits Fw.Win._frmEditDetail

#Region "Properties"
    ''' <summary>
    ''' Typed view of the edited record; every binding and the grid button read the record through
    ''' it.
    ''' </summary>
    Private ReadOnly Property ltParDokladStlpce() As EcoSun.Data.tParDokladStlpce
        Get
            Return CType(EditObject, EcoSun.Data.tParDokladStlpce)
        End Get
    End Property
#End Region

#Region "New"
    ''' <summary>
    ''' Only creates the controls; no binding or title change is done here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the bindings attach to controls
    ''' that it creates.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        InitProperties()

    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditNaz1, NameOf(ltParDokladStlpce.Stlpec1Nazov))
        Me.BindXpoCheckEdit(Me.BCheckEdit1, NameOf(ltParDokladStlpce.Stlpec1Zapnuty))
        Me.BindXpoTextEdit(Me.BTextEditNaz2, NameOf(ltParDokladStlpce.stlpec2Nazov))
        Me.BindXpoCheckEdit(Me.BCheckEdit2, NameOf(ltParDokladStlpce.stlpec2Zapnuty))
        Me.BindXpoTextEdit(Me.BTextEditNaz3, NameOf(ltParDokladStlpce.stlpec3Nazov))
        Me.BindXpoCheckEdit(Me.BCheckEdit3, NameOf(ltParDokladStlpce.stlpec3Zapnuty))
        Me.BindXpoTextEdit(Me.BTextEditNaz4, NameOf(ltParDokladStlpce.stlpec4Nazov))
        Me.BindXpoCheckEdit(Me.BCheckEdit4, NameOf(ltParDokladStlpce.stlpec4Zapnuty))
        Me.BindXpoTextEdit(Me.BTextEditNaz5, NameOf(ltParDokladStlpce.stlpec5Nazov))
        Me.BindXpoCheckEdit(Me.BCheckEdit5, NameOf(ltParDokladStlpce.stlpec5Zapnuty))
        Me.BindXpoTextEdit(Me.BTextEditNaz6, NameOf(ltParDokladStlpce.stlpec6Nazov))
        Me.BindXpoCheckEdit(Me.BCheckEdit6, NameOf(ltParDokladStlpce.stlpec6Zapnuty))
        ' The window title gets the movement type of the edited record appended to it.
        Me.Text += " - " & ltParDokladStlpce.TypPohybu.ToString

        InitPanels()
    End Sub

    Private Sub EditHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UcStyriEditTlacitka1.PrepniTlacitka(Fw.Win.OnOffTlac.WaitingOnOn, Fw.Win.OnOffTlac.WaitingOnOn, Fw.Win.OnOffTlac.EnOff, Fw.Win.OnOffTlac.EnOff)
        ' The handlers ignore sender and e, so they are called with Nothing to set each name box's
        ' enabled state from the loaded flags.
        BCheckEdit1_CheckedChanged(Nothing, Nothing)
        BCheckEdit2_CheckedChanged(Nothing, Nothing)
        BCheckEdit3_CheckedChanged(Nothing, Nothing)
        BCheckEdit4_CheckedChanged(Nothing, Nothing)
        BCheckEdit5_CheckedChanged(Nothing, Nothing)
        BCheckEdit6_CheckedChanged(Nothing, Nothing)
    End Sub
#End Region

#Region "Zobrazenie okna + uloha pre doplnenie stlpcov a ich nastavenie podla kategoriii"
    ''' <summary>
    ''' The record is looked up by movement type in a new unit of work, so there is at most one
    ''' settings record per type that this code creates.
    ''' </summary>
    Public Shared Sub OknoDokladStlpce(ByVal typPohybu As EcoSun.Data.eTpoh, ByVal oAplikaciaWin As Fw.Win.AplikaciaWin)
        Dim EDP As New ObneDor.Fw.Win.EditDetailParametre
        EDP.EditMod = Fw.Win.EditMod.edit
        EDP.EditObjectType = GetType(EcoSun.Data.tParDokladStlpce)
        EDP.Commit = True
        EDP.AplikaciaWin = oAplikaciaWin

        Dim uow As New EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        EDP.Uow = uow

        ' Looks up the settings record whose TypPohybu equals the given movement type, passed as
        ' the ? parameter.
        Dim suc As EcoSun.Data.tParDokladStlpce = CType(uow.FindObject(GetType(EcoSun.Data.tParDokladStlpce), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(EcoSun.Data.tParDokladStlpce.TypPohybu)), typPohybu)), EcoSun.Data.tParDokladStlpce)
        If suc Is Nothing Then
            'ak neexistuje tak vytvorim 
            suc = New Data.tParDokladStlpce(uow)
            suc.TypPohybu = typPohybu
            ' The new record is committed before the dialog opens, so it stays in place even if
            ' the user cancels.
            uow.CommitChanges()
        End If
        EDP.EditObject = suc

        Dim oke As New EditParametreDokladStlpce(EDP)

        If oke.ShowDialog() = DialogResult.OK Then
            'treba tutu povedat aby znovu naplnil nove udaje, ktore boli vytvorene
            suc = CType(uow.FindObject(GetType(EcoSun.Data.tParDokladStlpce), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(EcoSun.Data.tParDokladStlpce.TypPohybu)), typPohybu)), EcoSun.Data.tParDokladStlpce)
            Dim ltabulka As String = String.Empty
            ' The table name is the full type name of the document class. Only VE and PE have one;
            ' any other type leaves it empty and no columns change.
            Select Case typPohybu
                Case Data.eTpoh.VE
                    ltabulka = GetType(EcoSun.Data.tDokladVE).ToString
                Case Data.eTpoh.PE
                    ltabulka = GetType(EcoSun.Data.tDokladPE).ToString
            End Select

            If String.IsNullOrEmpty(ltabulka) = False Then
                ' Each column path is the category's Nazov, for example Kategoria1.Nazov, paired
                ' with that category's name, flag and enum value.
                DoplnStlpecNazov(oAplikaciaWin.AplikaciaData, ltabulka, NameOf(Data.tDoklad.Kategoria1) & "." & NameOf(Data.tKategoriaDokladu.Nazov), suc.Stlpec1Nazov, suc.Stlpec1Zapnuty, EcoSun.Data.eKategoriaDokladu.Kat1)
                DoplnStlpecNazov(oAplikaciaWin.AplikaciaData, ltabulka, NameOf(Data.tDoklad.Kategoria2) & "." & NameOf(Data.tKategoriaDokladu.Nazov), suc.stlpec2Nazov, suc.stlpec2Zapnuty, EcoSun.Data.eKategoriaDokladu.Kat2)
                DoplnStlpecNazov(oAplikaciaWin.AplikaciaData, ltabulka, NameOf(Data.tDoklad.Kategoria3) & "." & NameOf(Data.tKategoriaDokladu.Nazov), suc.stlpec3Nazov, suc.stlpec3Zapnuty, EcoSun.Data.eKategoriaDokladu.Kat3)
                DoplnStlpecNazov(oAplikaciaWin.AplikaciaData, ltabulka, NameOf(Data.tDoklad.Kategoria4) & "." & NameOf(Data.tKategoriaDokladu.Nazov), suc.stlpec4Nazov, suc.stlpec4Zapnuty, EcoSun.Data.eKategoriaDokladu.Kat4)
                DoplnStlpecNazov(oAplikaciaWin.AplikaciaData, ltabulka, NameOf(Data.tDoklad.Kategoria5) & "." & NameOf(Data.tKategoriaDokladu.Nazov), suc.stlpec5Nazov, suc.stlpec5Zapnuty, EcoSun.Data.eKategoriaDokladu.Kat5)
                DoplnStlpecNazov(oAplikaciaWin.AplikaciaData, ltabulka, NameOf(Data.tDoklad.Kategoria6) & "." & NameOf(Data.tKategoriaDokladu.Nazov), suc.stlpec6Nazov, suc.stlpec6Zapnuty, EcoSun.Data.eKategoriaDokladu.Kat6)
                ' DoplnStlpecNazov does not commit, so all six column changes are saved together
                ' here.
                oAplikaciaWin.AplikaciaData.UowStlpce.CommitChanges()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds, renames or removes the grid column for one category path in the non-preset column list
    ''' (Prednastaveny = 0) of the given table.
    ''' </summary>
    Private Shared Sub DoplnStlpecNazov(ByVal oAplikaciaData As Fw.Data.AplikaciaData, ByVal ltabulkaNazov As String, ByVal lstlpecnazov As String, ByVal VlastnePomenovanie As String, ByVal zapnut As Boolean, ByVal lkatdokl As EcoSun.Data.eKategoriaDokladu)
        Dim uow As Fw.Data.UnitOfWorkSun = oAplikaciaData.UowStlpce

        ' Finds the column with this path in the list for the table whose Prednastaveny is 0.
        Dim stl As Fw.Data.tStlpec = CType(uow.FindObject(GetType(Fw.Data.tStlpec), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1} = ? and {2}.{3} = ? and {4} =  ? ",
                                                                                      NameOf(Fw.Data.tStlpec.ZoznamStlpcov), NameOf(Fw.Data.tZoznamStlpcov.Tabulka),
                                                                                      NameOf(Fw.Data.tStlpec.ZoznamStlpcov), NameOf(Fw.Data.tZoznamStlpcov.Prednastaveny),
                                                                                      NameOf(Fw.Data.tStlpec.Stlpec)),
                                                                               ltabulkaNazov, 0, lstlpecnazov)), Fw.Data.tStlpec)

        ' A missing column is created only when the category is switched on. A disabled missing
        ' column needs no action.
        If stl Is Nothing And zapnut = True Then
            'ak neexistuje tak vytvorim 
            stl = New Fw.Data.tStlpec(uow)
            ' The new column goes into the table's non-preset list, found with the same table and
            ' Prednastaveny criteria as the search above.
            Dim slz As Fw.Data.tZoznamStlpcov = CType(uow.FindObject(GetType(Fw.Data.tZoznamStlpcov), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ?", NameOf(Fw.Data.tZoznamStlpcov.Tabulka), NameOf(Fw.Data.tZoznamStlpcov.Prednastaveny)),
                ltabulkaNazov, 0)), Fw.Data.tZoznamStlpcov)
            stl.ZoznamStlpcov = slz
            stl.Stlpec = lstlpecnazov
            ' Every created column is typed as System.String, since the path points to a category
            ' name.
            stl.TypPola = GetType(System.String).ToString
            ' The SK caption is the raw path, for example Kategoria2.Nazov.
            stl.GridCaptionSK = lstlpecnazov
            slz.Stlpce.Add(stl)
        End If

        ' Switching a category off deletes its existing column. Switching it on keeps or creates
        ' the column and refreshes its caption.
        If zapnut = False Then
            If stl IsNot Nothing Then
                stl.Delete()
            End If
        Else
            ' The caption adds the enum name, so name Region with Kat2 gives Region (Kat2).
            stl.GridCaptionVL = VlastnePomenovanie & String.Format(" ({0})", lkatdokl.ToString)
        End If


    End Sub
#End Region

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)
        ' The clicked button's Tag holds the category number to open.
        dajKategorieGrid(CType(sender, Fw.Win.bSimpleButton).Tag)
    End Sub
    Private Sub dajKategorieGrid(ByVal tag1 As Object)
        ' A button with no Tag opens nothing.
        If tag1 IsNot Nothing Then
            Dim kateg As Integer = CInt(tag1)
            ' The helper pairs the chosen category, cast from the Tag number, with the edited
            ' record's movement type, so the grid shows that category for this type.
            Dim pomoc As New EcoSun.Data.PomKateDokl(CType(kateg, EcoSun.Data.eKategoriaDokladu), ltParDokladStlpce.TypPohybu)
            Dim GFP As New Fw.Win.GridFormParametre
            GFP.PomocnyObjekt = pomoc

            Dim grida As New GridKategoriiDokladov(AplikaciaWin, GFP)
            grida.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each name box is editable only while its column is switched on. The same pattern repeats for
    ''' columns 2 to 6 below.
    ''' </summary>
    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit1.CheckedChanged

        Dim c As Boolean = BCheckEdit1.Checked
        BTextEditNaz1.Enabled = c


    End Sub

    Private Sub BCheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit2.CheckedChanged

        Dim c As Boolean = BCheckEdit2.Checked
        BTextEditNaz2.Enabled = c
    End Sub

    Private Sub BCheckEdit3_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit3.CheckedChanged
        Dim c As Boolean = BCheckEdit3.Checked
        BTextEditNaz3.Enabled = c
    End Sub

    Private Sub BCheckEdit4_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit4.CheckedChanged
        Dim c As Boolean = BCheckEdit4.Checked
        BTextEditNaz4.Enabled = c

    End Sub

    Private Sub BCheckEdit5_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit5.CheckedChanged
        Dim c As Boolean = BCheckEdit5.Checked
        BTextEditNaz5.Enabled = c
    End Sub

    Private Sub BCheckEdit6_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit6.CheckedChanged
        Dim c As Boolean = BCheckEdit6.Checked
        BTextEditNaz6.Enabled = c
    End Sub
End Class
