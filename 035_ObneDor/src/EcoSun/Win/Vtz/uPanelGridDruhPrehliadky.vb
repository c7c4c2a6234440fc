Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
Public Class uPanelGridDruhPrehliadky
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region "Konstruktory"

    Public Sub New()

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

    End Sub

#End Region

#Region "Menu Grid"

    ''' <summary>
    ''' Vyvolý sa pred každým vyvolaním prvkov v Gride EidtFormular (pomocou neho môže meniť ich vlastne v danom prípade sa mi to aktuálne vyriešilo buď cez Zariadenie alebo ak robí kópiu tak cez volajucí prvok
    ''' </summary>
    ''' <param name="EditFormular">odkaz na tento prvok</param>
    ''' <remarks>do budúcnosti sa to dá uvažovať tak aby som sa to vyvolalo pri každej krát keď by to urobilo problém</remarks>
    Private Sub uPanelGridDruhPrehliadky_PredEditFormShow(EditFormular As _frmEditDetail) Handles MyBase.PredEditFormShow

        If Me.ParentForm IsNot Nothing Then
            ' Assumes the parent form is a bXtraForm. The calling control's form must be a
            ' _frmEditDetail, or DirectCast throws.
            Dim c As Control = DirectCast(Me.ParentForm, bXtraForm).GridFormParam.VolajuciPrvok
            If c IsNot Nothing Then
                Dim p As XPObjectObneDor = DirectCast(c.FindForm(), _frmEditDetail).ParentObject
                ' With no calling control or parent object, the edit form keeps the ParentObject
                ' it already had.
                If p IsNot Nothing Then
                    EditFormular.ParentObject = p
                End If
            End If
        End If
    End Sub

#End Region

End Class
End Namespace
