' Keeps the form's generation parameters in step with the non-stock card lookup by resolving the
' selected key to a card from the parameters' unit of work, and maps grid rows to documents.
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class GenZberneFA
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Enum eRezimOkna
        Generovat
        ZmenitDatum
    End Enum

    Private Sub BLookUpEditXpcNeskladovaKartaPreGenerovanieFV_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcNeskladovaKartaPreGenerovanieFV.EditValueChanged

        ' The handler acts only when the event arguments are ChangingEventArgs; otherwise the card
        ' stays unchanged.
        Dim eevea As ChangingEventArgs = TryCast(e, ChangingEventArgs)
        If eevea IsNot Nothing Then
            ' A null NewValue yields Nothing from the null-conditional, which If(...,True) treats
            ' as empty, so the card is cleared.
            If If(eevea.NewValue?.ToString.IsEmpty(), True) Then
                otGenZberParametre.NeskladovaKarta = Nothing
            Else
                ' Guid.Parse throws a FormatException on text that is not a Guid.
                Dim lKartaOid As Guid = Guid.Parse(eevea.NewValue.ToString)
                ' FirstOrDefault leaves the card as Nothing when no card with that Oid exists.
                otGenZberParametre.NeskladovaKarta = (From k As tKartaNeskladova In otGenZberParametre.Uow.Query(Of tKartaNeskladova)
                                                      Where k.Oid = lKartaOid).
                                                      FirstOrDefault
            End If 'NEW.VALUE.ISEMPTY
        End If 'EVEA IS NOTHING

    End Sub

    Private Function DokladNaRiadku(row As Integer) As tDoklad
        ' DirectCast throws if the grid's row object is not a tDoklad.
        Return DirectCast(UPanelGridDoklady.GridView.GetRow(row), tDoklad)
    End Function

End Class
End Namespace
