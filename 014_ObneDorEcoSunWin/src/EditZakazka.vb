Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class EditZakazka
#Region "Konstructors"
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent, because it binds the editors created there.
        InitProperties()
    End Sub
#End Region

    ''' <summary>Inicializace vlastností</summary>
    Private Sub InitProperties()

        ' Property names are strings, so renaming them on the data class is not caught at compile
        ' time.
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        InitPanels()

    End Sub

#Region "Events for form"

    Private Sub EditHS_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If EditMod = Fw.Win.EditMod.New_ Then
        End If
    End Sub

#End Region

End Class
