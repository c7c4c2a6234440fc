' Hosts a grid of tUctZavVykazJU records. On load it titles the form, opens a unit of work with a
' server-side collection source over that type, and reads the year from the application data. It
' then binds the collection to UPanelGridVykaz with EditUctZavVykazJU as the edit form.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.Printing
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace SelneRix.Win.Pu
Public Class GridUctZavVykazJU

    Public ReadOnly Property Vykaz() As tUctZavVykazJU
        Get
            ' Returns the row focused in the grid panel as the record type.
            Return Me.UPanelGridVykaz.FocusedObject
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je potrebné pre Windows Form Designer.
        Me.InitializeComponent()

    End Sub
    Private Sub GridUcetSyntetika_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        MyBase.UrobNadpisRot(Me.Text, True)
        Dim oUow As New UnitOfWorkSelneRix(Me.AplikaciaData)
        Dim lServerCollectionSource As New XPServerCollectionSourceSun(oUow, GetType(tUctZavVykazJU))
        Dim lRok As String = oUow.AplikaciaDataSelneRix.Rok
        Select Case lRok
            Case "2023"
            Case Else
                ' The same edit form serves every year that reaches Case Else.
                Me.UPanelGridVykaz.InitAsParent(lServerCollectionSource, GetType(EditUctZavVykazJU), Me.AplikaciaWin, False, False)
        End Select

    End Sub
End Class
End Namespace
