' Sets up a detail editor for a one-sided offset record, binding its date and amount editors to
' the edited object's properties. The constructor then presets the selected organization,
' currency, type and advance-invoice flag, either from the grid panel's window parameters or, when
' editing an existing record, from that record's currency.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditJednostrannyZapocet
    Inherits _frmEditDetail


    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

        ' Organization and currency are reloaded by Oid into this form's Uow; currency is optional
        ' and stays unset when the parameters carry none.
        If TypeOf lEDP.PomocnyObjekt Is uPanelGridJednostrannyZapocet.clsParametreOkna Then
            VyberOrganizacia = Uow.FindObjectByOid(Of tOrganizacia)(DirectCast(lEDP.PomocnyObjekt, uPanelGridJednostrannyZapocet.clsParametreOkna).Organizacia.Oid, False)
            If Not DirectCast(lEDP.PomocnyObjekt, uPanelGridJednostrannyZapocet.clsParametreOkna).Mena Is Nothing Then
                VyberMena = Uow.FindObjectByOid(Of tMena)(DirectCast(lEDP.PomocnyObjekt, uPanelGridJednostrannyZapocet.clsParametreOkna).Mena.Oid, False)
            End If
            VyberTyp = DirectCast(lEDP.PomocnyObjekt, uPanelGridJednostrannyZapocet.clsParametreOkna).Typ
            AjPredfaktury = DirectCast(lEDP.PomocnyObjekt, uPanelGridJednostrannyZapocet.clsParametreOkna).AjPredfaktury
        Else
            ' Editing an existing record: only its currency is preselected.
            If Not lEDP.EditObject Is Nothing Then
                VyberMena = CType(DirectCast(lEDP.EditObject, tJednostrannyZapocet), tZapocet).Mena
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after InitializeComponent, so the bound editors exist.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BCalcEditZapocet, "Zapocet")
        BindXpoTextEdit(BCalcEditFA, "ZapocetFA")
        BindXpoTextEdit(BCalcEditDO, "ZapocetDO")
        BindXpoTextEdit(BCalcEditRozdiel, "Rozdiel")
        InitPanels()
    End Sub

End Class
End Namespace
