' Detail edit form that binds two text editors and a searchable organization lookup to properties
' of the edited record. Only the constructor taking edit parameters sets up the bindings and
' panels. The parameterless constructor only builds the designer layout.
Imports System.ComponentModel
Imports DevExpress.Pdf
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Xno.Win
Imports DevExpress.XtraDataLayout
Imports System.Linq.Expressions

Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Fenrevel.Prevadzka

Namespace EcoSun.Win.Fenrevel
Public Class EditPrepravaPoziadavkaPol

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the bindings use editors that
    ''' the designer code creates.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        InitProperties()

    End Sub
    

    Private Sub InitProperties()

        Me.BindXpoTextEdit(BTextEditVykladka, "MiestoVykladky")
        Me.BindXpoTextEdit(BTextEditDodaciList, "DodaciList")

        ' The lookup offers only organizations whose Neplatny flag is False and displays their
        ' Nazov value.
        Me.BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqOdberatel,
                                    "Nazov",
                                    (From z As tOrganizacia In Me.GetQuery(Of tOrganizacia)()
                                     Where z.Neplatny = False),
                                    "Odberatel!",
                                    SpolFunES.GetStlpceOrganizacia(Me.AplikaciaData), 750, 0)

        Me.InitPanels()

    End Sub

    Private Sub EditKarta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub


    ''' <summary>
    ''' Layout-upgrade events from the layout control are handed to the base form's
    ''' LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As System.Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)

    End Sub
End Class
End Namespace
