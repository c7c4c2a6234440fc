Imports ObneDor.SelneRix.Win.Fenrevel

Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Only the EditDetailParametre constructor links the parent and binds the editors; the
''' parameterless one only builds the controls.
''' </summary>
Public Class EditZlavaObratovPol

#Region "Konštruktory, prerazenia udalostí"
    ''' <summary>
    ''' Konstruktor pre oblsuhu cez Interface
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Základný konštruktor
    ''' </summary>
    ''' <param name="EDP">Definícia parametrov pre editovanie</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, since it fills and binds the editors created there.
        Me.InitProperties()
    End Sub
#End Region

#Region "Deklaracie objektov a premennych"
    Private ReadOnly Property ZlavaMnozstevna()
        Get
            Return DirectCast(MyBase.EditObject, ObneDor.EcoSun.Data.tZlavaObratovaPol).Zlava
        End Get
    End Property
#End Region

#Region "Funkcie volane pri inicializacií objektu (v konstruktore)"
    Private Sub InitProperties()
        ' nastavim link
        If Me.EditMod = Fw.Win.EditMod.AppendNew Then
            ' Link to the parent before the name is read below, because the name shown comes from
            ' the linked discount.
            If Not Me.ParentObject Is Nothing Then DirectCast(Me.EditObject, ObneDor.EcoSun.Data.tZlavaObratovaPol).Zlava = DirectCast(Me.ParentObject, ObneDor.EcoSun.Data.tZlavaObratova)
        End If

        ' naviazem objekty GUI na premenné v XPO objekte
        Me.BTextEditNazov.EditValue = Me.ZlavaMnozstevna.Nazov 'nazov priradim cez EditValu, lebo v cache je atribut naviazany opacne, to ktoru chcem editovat a nie le citac !!!
        ' These names must match the tZlavaObratovaPol property names exactly.
        Me.BindXpoTextEdit(Me.BTextEditPercento, "Percento")
        Me.BindXpoTextEdit(Me.BTextEditHornaHranica, "HornaHranica")

        ' inicializuje xtraForm
        Me.InitPanels()
    End Sub
#End Region

#Region "pzrezenie systemovych funkcii"
    ' objekt Dialógu je naplnený hodnotami, vyvoláva sa na konci konštruktora objektu a po uložení dát do databázy (namiesto zavretia objektu)
    Private Sub EditKarta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

#End Region

End Class
End Namespace
