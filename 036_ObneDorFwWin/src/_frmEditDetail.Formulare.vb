Imports DevExpress.XtraEditors

''' <summary>
''' Further members of the detail form that the edit forms call (beside _frmEditDetail.Pomocne.vb and .Doplnky.vb):
''' the main window and the signed-in user, a rating's binding, a lookup with its popup width, search lookups over a
''' query bound to the edited object, and the hook run when the form makes its new record.
''' </summary>
Partial Public Class _frmEditDetail

    ''' <summary>The program's main window.</summary>
    Public ReadOnly Property MainForm As bMDIMain
        Get
            Return AplikaciaWin.MainForm
        End Get
    End Property

    ''' <summary>The signed-in user.</summary>
    Public ReadOnly Property AktualnyUzivatel As tUzivatel
        Get
            Return AplikaciaData?.AktualnyUzivatel
        End Get
    End Property

    ''' <summary>Runs when the form makes its new record (a new one or a copy), before the editors are bound.</summary>
    Public Overridable Sub EditObjectCreating()
    End Sub

    ''' <summary>Binds a rating's value (its stars) to a property of the object.</summary>
    Public Sub BindXpoRatingControl(ByVal ctrl As BaseEdit, ByVal vlastnost As String)
        Naviaz(ctrl, "EditValue", vlastnost)
    End Sub

    ''' <summary>A lookup with its columns and the width of its popup.</summary>
    Public Sub BindXpoLookup(ByVal ctrl As LookUpEditBase, ByVal zobrazit As String, ByVal zdrojDat As Object, ByVal vlastnost As String, ByVal stlpce As String(), ByVal sirkaPopup As Integer)
        BindXpoLookup(ctrl, zobrazit, zdrojDat, vlastnost, stlpce)
        If sirkaPopup > 0 Then ctrl.Properties.PopupWidth = sirkaPopup
    End Sub

    ''' <summary>A search lookup over a query, bound to the edited object; lSirkaPopup is its popup's width.</summary>
    Public Sub BindSearchLookUpEditLinq(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lQuery As Object, ByVal lDataMember As String,
                                        ByVal lStlpce As String(), Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lSirkaPopupOkna As Integer = 0)
        SpolFun.BindSearchLookUpEditLinq(lLookUpEdit, lDisplayMember, lQuery, lDataMember, lStlpce, Nothing, lSirkaPopup, If(lSirkaPopupOkna > 0, lSirkaPopupOkna, lSirkaPopup))
        ' A Linq lookup's "X!" member is the row itself, which goes through EditValueObject (EditValue holds its Oid, which its
        ' EditValueChanged expects whatever the query), as SpolFun binds it for a QueryHelper.
        Dim linq = TryCast(lLookUpEdit, bSearchLookUpEditLinq)
        If linq IsNot Nothing AndAlso If(lDataMember, "").EndsWith("!") Then linq.jeLinq = True
        Naviaz(TryCast(lLookUpEdit, Control), If(linq IsNot Nothing AndAlso linq.jeLinq AndAlso If(lDataMember, "").EndsWith("!"), "EditValueObject", "EditValue"), lDataMember)
    End Sub

    ''' <summary>As SpolFun.BindSearchLookUpEditLinq, bound to the collection given.</summary>
    Public Sub BindSearchLookUpEditLinq(ByVal lLookUpEdit As Object, ByVal lDisplayMember As String, ByVal lQuery As Object, ByVal lDataMember As String,
                                        ByVal lStlpce As String(), ByVal lEditCollection As Object, Optional ByVal lSirkaPopup As Integer = 0,
                                        Optional ByVal lSirkaPopupOkna As Integer = 0)
        SpolFun.BindSearchLookUpEditLinq(lLookUpEdit, lDisplayMember, lQuery, lDataMember, lStlpce, lEditCollection, lSirkaPopup, lSirkaPopupOkna)
    End Sub
End Class
