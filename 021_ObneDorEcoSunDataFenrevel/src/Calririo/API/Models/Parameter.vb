' Parameter: written from its caller (CalririoShipmentData.Parameters, the shipping order's extra parameters);
' no code of the program reads or fills a parameter, so it holds no members.
Namespace Calririo.API.Models
    ''' <summary>
    ''' Extra parameter of a Calririo shipping order.
    ''' </summary>
    Public Class Parameter
    End Class
End Namespace
