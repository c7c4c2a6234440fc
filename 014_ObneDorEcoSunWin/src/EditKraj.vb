Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Formular pre editaciu krajov
''' </summary>
Public Class EditKraj
    Inherits _frmEditDetail

    Private ReadOnly Property EditObjectKraj As fw.Data.tKraj
        Get
            ' CType throws if EditObject holds another type and passes Nothing through.
            Return CType(EditObject, fw.Data.tKraj)
        End Get
    End Property

    ''' <summary>
    ''' Vytvori novy formular
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InitProperties()
    End Sub

    ''' <summary>
    ''' Vytvori novy formular
    ''' </summary>
    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)

        'Toto volanie je exigovane dizajnerom.
        InitializeComponent()

        'Pridaj kod initializacie po volani InitializeComponent().
        InitProperties()
    End Sub

    Private Sub InitProperties()

        ' NameOf only yields the member name, so the cast behind EditObjectKraj is not run here.
        ' The edits must already exist, which is why InitializeComponent runs first.
        BindXpoTextEdit(BTextEditNazov, NameOf(EditObjectKraj.Kraj))
        BindXpoTextEdit(BTextEditKod, NameOf(EditObjectKraj.KrajKod))

        BindXpoTextEdit(BTextEditPoznamka, NameOf(EditObjectKraj.KrajPoznamka))

        InitPanels()

    End Sub


End Class
