' Edit form for a document-category record: it binds the name field to the edited object and, when
' given a PomKateDokl helper, uses it for the window title and to preset a new record's movement
' type and category.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditKategoriaDokladu
    Inherits _frmEditDetail

    Public oPomKateDokl As PomKateDokl

    Private ReadOnly Property ltKategoriaDokladu As tKategoriaDokladu
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        ' Only a helper of type PomKateDokl is kept; otherwise oPomKateDokl stays Nothing.
        If EDP.PomocnyObjekt IsNot Nothing AndAlso TypeOf EDP.PomocnyObjekt Is PomKateDokl Then oPomKateDokl = EDP.PomocnyObjekt

        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, "Nazov")

        InitPanels()

    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        If oPomKateDokl IsNot Nothing Then
            Me.Text = String.Format("Kategória {0} typu dokladu {1}", oPomKateDokl.typKateg.ToString, oPomKateDokl.TypPohybu.ToString)
        End If
        ' New records need a PomKateDokl helper from the constructor, since its values are copied
        ' here.
        If EditMod = ObneDor.Fw.Win.EditMod.emNovy Then
            ltKategoriaDokladu.TypPohybu = oPomKateDokl.TypPohybu
            ltKategoriaDokladu.Kategoria = oPomKateDokl.typKateg
        End If
    End Sub

End Class
