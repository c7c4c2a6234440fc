Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class uPanelGridZrazky
    Inherits ObneDor.Fw.Win.uPanelGrid

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs before the deduction itself is deleted. CancelDelete is never set here, so the deletion
    ''' always goes ahead.
    ''' </summary>
    Private Sub uPanelGridZrazky_BeforeDelete(DeleteObject As Fw.Data.XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles MyBase.BeforeDelete
        'Moze tu byt ulozene viac zamestnanecZrazok
        Dim Archiv As New Fw.Data.XPCollectionSun(Me.Uow, GetType(tPamZrazkyArchiv), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zrazky", "Oid"), DeleteObject.Oid))
        Me.Uow.Delete(Archiv)


        Dim Vypocet As New Fw.Data.XPCollectionSun(Me.Uow, GetType(tPamZrazkyVypocet), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "EvidovanaZrazka", "Oid"), DeleteObject.Oid))
        Me.Uow.Delete(Vypocet)

        ' Saves both sets of removed child records before the deduction is deleted.
        Me.Uow.CommitChanges()

    End Sub

End Class
End Namespace
