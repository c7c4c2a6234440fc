' Form for editing a tTimeTrackPolozka record: it binds the Popis and Datum text edits and, for a
' new record added to a group, attaches it to the parent object and sets its date to now.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base


Imports ObneDor.EcoSun.Data
Imports DevExpress.Spreadsheet

Public Class EditTimeTrackPolozka
    Private ReadOnly Property TimeTrackPolozka As tTimeTrackPolozka
        Get
            Return Me.EditObject
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent because it binds the BTextEdit controls that
        ' InitializeComponent creates.
        Me.InitProperties()

    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")
        Me.BindXpoTextEdit(Me.BTextEditDatum, "Datum")

        ' Only in NovyZaznamDoSkupiny mode does the new record take ParentObject as its
        ' TimeTrackHlavicka and the current time as its Datum.
        If Me.EditMod = EditMod.NovyZaznamDoSkupiny Then
            Me.TimeTrackPolozka.TimeTrackHlavicka = Me.ParentObject
            Me.TimeTrackPolozka.Datum = Now
        End If
        Me.InitPanels()
    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.EditMod = EditMod.NovyZaznamDoSkupiny Then

        End If
    End Sub


End Class
