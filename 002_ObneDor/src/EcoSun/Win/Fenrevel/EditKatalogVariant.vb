' Edit form for a variant record stored as a tKatalog whose parent object is another tKatalog. In
' New or CopyNew mode the constructor first seeds the variant from the parent and from an optional
' summary object passed in the parameters, then binds the editors. Both steps use the first
' tVykonovaNorma of the edited record, which is fetched or created on demand. The EAN editor gets
' the record's unsaved codes when it raises its request event. After a save, the parent is flagged
' modified and committed too.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditKatalogVariant
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private ReadOnly Property EditKatalog As tKatalog
        Get
            Return CType(EditObject, tKatalog)
        End Get
    End Property

    Private ReadOnly Property RodicKatalog As tKatalog
        Get
            Return CType(ParentObject, tKatalog)
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when there is no edited object. If the record has no norms yet, it creates a
    ''' default one in the same unit of work, with one piece per hour and the final flag set, and
    ''' adds it. Later calls then return that same item at index 0.
    ''' </summary>
    Public ReadOnly Property EditKatalogNultaVN As tVykonovaNorma
        Get
            Dim protoVN As tVykonovaNorma = Nothing
            If EditKatalog IsNot Nothing Then
                If EditKatalog.VykonovaNorma.Count > 0 Then
                    protoVN = EditKatalog.VykonovaNorma.Item(0)
                Else
                    protoVN = New tVykonovaNorma(EditKatalog.Uow)
                    protoVN.Nazov = "Bez názvu"
                    protoVN.KusyZaHod = 1
                    protoVN.Finalna = True
                    EditKatalog.VykonovaNorma.Add(protoVN)
                End If
            End If
            Return protoVN
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        ' Seeding runs only for new or copied records, and it runs before the editors are bound.
        If lEDP.EditMod = EditMod.New Or lEDP.EditMod = EditMod.CopyNew Then
            InitNewData()
        End If
        InitProperties()
    End Sub

    Private Sub InitNewData()
        ' For a plain new record, the variant copies the parent's data and takes the parent's
        ' name. For a copy this is skipped, but both paths then call VynulujKopiu.
        If Not NovyCopy Then
            EditKatalog.VariantKopirujPodlaRodica(RodicKatalog)
            EditKatalog.VariantNazov = RodicKatalog.Nazov
        End If
        EditKatalog.VynulujKopiu()
        If EDP.PomocnyObjekt IsNot Nothing AndAlso TypeOf (EDP.PomocnyObjekt) Is uPanelGridKatalogVariant.PomKatalogVariantSumar Then
            Dim Pom As uPanelGridKatalogVariant.PomKatalogVariantSumar = CType(EDP.PomocnyObjekt, uPanelGridKatalogVariant.PomKatalogVariantSumar)
            ' The norm name is cut to the maximum stored size of Nazov. With a limit of 50, only
            ' the first 50 characters of the summary's variant name are kept. The variant's own
            ' name is assigned without truncation.
            Dim maxKnLength As Integer = EditKatalogNultaVN.oAplikaciaData.GetMaxPropertySize(EditKatalogNultaVN.GetType, "Nazov", False)
            EditKatalog.VariantNazov = Pom.VariantNazov
            EditKatalog.VariantCena = Pom.VariantCena
            EditKatalogNultaVN.Nazov = Strings.Left(Pom.VariantNazov, maxKnLength)
            EditKatalogNultaVN.KusyZaHod = Pom.VariantKusyZaHod
            EditKatalogNultaVN.Finalna = True
        End If
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditKod, "VariantKod")
        BindXpoTextEdit(BTextEditNazov, "VariantNazov")
        BindXpoTextEdit(BTextEditKatalogoveCislo, "KatalogoveCislo")
        BindXpoTextEdit(BButtonEditEAN11, "EAN")
        BButtonEditEAN11.Inicializacia(EditUnitOfWork, New System.Tuple(Of Type, String)(GetType(tKatalog), "EAN"), New System.Tuple(Of Type, String)(GetType(tEANKarty), "Ean"), New System.Tuple(Of Type, String)(GetType(tMjPV), "Ean"))
        ' Without the multiple-EAN setting the button list is emptied, so the dialog for further
        ' EAN codes cannot be opened.
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ViacEAN Then
            BButtonEditEAN11.Properties.Buttons.Clear()
        End If
        InitPanels()
    End Sub

    Private Sub BButtonEditEAN1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditEAN11.ButtonClick
        Dim frmV = New frmVyberZGridu(GetType(tEANKarty), EditKatalog, "EANy", AplikaciaWin, "Ďalšie EAN kódy", Nothing, Nothing)
        frmV.ShowDialog()

    End Sub

    Private Sub BButtonEditEAN1_NacitajKatalog() Handles BButtonEditEAN11.nacitajNeulozeneEany
        BButtonEditEAN11.neulozeneEany = DajNeulozeneEany(EditKatalog)
    End Sub

    ''' <summary>
    ''' Collects the record's own EAN, then each EAN card code, then each unit code, keeping
    ''' duplicates and empty values.
    ''' </summary>
    Private Function DajNeulozeneEany(katalog As tKatalog) As Generic.List(Of String)
        Dim vrat As New Generic.List(Of String)
        vrat.Add(katalog.EAN)
        For Each e As tEANKarty In katalog.EANy
            vrat.Add(e.Ean)
        Next
        For Each m As tMjPV In katalog.VsetkyMJ
            vrat.Add(m.Ean)
        Next
        Return vrat
    End Function

    Private Sub EditKatalogVariant_AfterSave() Handles Me.AfterSave
        ' A variant edited without a parent skips the parent update.
        If RodicKatalog Is Nothing Then
            Exit Sub
        End If
        RodicKatalog.SetModified()
        RodicKatalog.PovolitZavedKartuDoSkladov = True
        RodicKatalog.SaveAndCommit()
    End Sub

    Private Sub EditKatalogVariant_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus starts on the code field once the form is visible.
        ActiveControl = BTextEditKod
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


End Class
End Namespace
