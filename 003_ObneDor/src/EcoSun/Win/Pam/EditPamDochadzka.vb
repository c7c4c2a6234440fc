Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditPamDochadzka
    Inherits Fw.Win._frmEditDetail

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Fw.Base.Systemove.IsDesignMode = False Then
            InitProperties()
        End If

    End Sub
    Private Sub InitProperties()
        Dim oRow As tPamDochadzka = EditObject
        ' Set once rather than bound, so this disabled field never writes back to the record.
        BTextEditZamestnanec.EditValue = oRow.PracPomer.CelyNazovPP
        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BTimeEditPrichod, "Prichod")
        BindXpoTextEdit(BTimeEditOdchod, "Odchod")

        BindXpoTextEdit(BTimeEditPrestavkaOD, "PrestavkaOD")
        BindXpoTextEdit(BTimeEditPrestavkaDO, "PrestavkaDO")

        ' Interruption start is the record's leave time and interruption end its return time, so
        ' OD binds to Odchod and DO to Prichod.
        BindXpoTextEdit(BTimeEditPrerusenieOD, "PrerusenieOdchod")
        BindXpoTextEdit(BTimeEditPrerusenieDO, "PreruseniePrichod")

    End Sub


End Class
End Namespace
