' Shows a dialog where the user picks a document type from a lookup limited to codes 200 to 250,
' sorted by code. The constructor binds the lookup once the designer controls exist. The save
' button closes the form with an OK result, while the cancel button only closes it.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ImportDokladovEcoSunOnline
    Inherits bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BindComponents()

    End Sub

    Private Sub BenzolPrepocetNafty_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because it configures the designer-created lookup
    ''' editor.
    ''' </summary>
    Private Sub BindComponents()
        Dim lUnitOfWork As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lXPCollection As Fw.Data.XPCollectionSun
        With BLookUpEditXpcTypDokladu
            ' Keeps types with Neplatny null or False and Kod from 200 to 250 inclusive, so 250 is
            ' listed and 251 is not.
            lXPCollection = New Fw.Data.XPCollectionSun(lUnitOfWork, GetType(Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("((isnull(Neplatny) OR Neplatny = False) AND Kod >= 200 And Kod <= 250)"))
            lXPCollection.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending)})
            With .Properties
                .DataSource = lXPCollection
                .DisplayMember = "KodNazov"
                ' The editor's value is the chosen record's Oid, while its text shows KodNazov.
                .ValueMember = "Oid"
                .Columns.Clear()
                .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Kod", "Kód"))
                .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nazov", "Názov"))
                .NullText = ""
            End With
        End With

    End Sub

    Private Sub ButtonUloz_Click(sender As Object, e As EventArgs) Handles ButtonUloz.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ButtonZrus_Click(sender As Object, e As EventArgs) Handles ButtonZrus.Click
        ' Closes without setting DialogResult, so callers can tell this from the OK path.
        Me.Close()

    End Sub
End Class
End Namespace
