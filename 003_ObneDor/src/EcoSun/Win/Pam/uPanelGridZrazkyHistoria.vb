' Lists the archived entries of the deduction being edited in the parent EditZrazky form, limited
' to entries with a positive amount, and binds them to the grid when the panel loads outside
' design mode.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam

Public Class uPanelGridZrazkyHistoria

    Public Sub New()
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
        End If
    End Sub

    Private Sub PageLoad() Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            GridControl.DataSource = New XPCollectionSun(Of tPamZrazkyArchiv)(DirectCast(ParentForm, EditZrazky).EditObject.Session, CriteriaOperator.Parse("Zrazky.Oid=? And Zrazka > ?", DirectCast(ParentForm, EditZrazky).EditObject.Oid, 0))
        End If
    End Sub

End Class

End Namespace
