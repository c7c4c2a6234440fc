' Written from its caller (TlacakKazualii: the certificates of a wedding, confirmation and baptism, PDF forms filled
' through an FDF file): ExportToFDF's PripravParam, which the print calls before it writes the FDF, fills each form field
' named after a property of the chosen record with that property's value (dates as dd.MM.yyyy, persons by their full
' name, places by the municipality's name).
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Melvavel
Public Class ExportToFdfMelvavel
    Inherits ExportToFDF

    Public Overrides Sub PripravParam(Ake As Integer, Optional ByRef Parameter1 As Integer = 1, Optional ByRef Parameter2 As Integer = 1, Optional ByRef Parameter3 As Boolean = False, Optional ByVal Parameter4 As Object = Nothing, Optional ByVal RodDov As Boolean = False)
        If sourceObject Is Nothing Then Return
        For Each lVlastnost In sourceObject.GetType().GetProperties()
            If Not lVlastnost.CanRead OrElse lVlastnost.GetIndexParameters().Length > 0 Then Continue For
            ' A property that reads the program's settings rather than the record (XpoEcoSun.VlastnaOrganizacia) may fail: no field takes it.
            Dim lHodnota As Object
            Try
                lHodnota = lVlastnost.GetValue(sourceObject)
            Catch
                Continue For
            End Try
            If TypeOf lHodnota Is Date Then
                AddDateToDictionary(lVlastnost.Name, CDate(lHodnota))
            ElseIf TypeOf lHodnota Is tOsoba Then
                lFdf.Nahrad(lVlastnost.Name, CType(lHodnota, tOsoba).CeleMeno, True)
            ElseIf TypeOf lHodnota Is tObce Then
                lFdf.Nahrad(lVlastnost.Name, CType(lHodnota, tObce).NazovObce, True)
            ElseIf TypeOf lHodnota Is String OrElse (lHodnota IsNot Nothing AndAlso (lHodnota.GetType().IsPrimitive OrElse lHodnota.GetType().IsEnum)) Then
                lFdf.Nahrad(lVlastnost.Name, lHodnota.ToString(), True)
            End If
        Next
    End Sub

End Class
End Namespace
