''' <summary>
''' Written from its callers: DisplayNameLocalized(GetType(T), "Tarifa") gives the member the caption
''' translated into the program's language (MLString); with no caption given the member keeps its own
''' name. T is the class the caption belongs to.
''' </summary>
<AttributeUsage(AttributeTargets.All)>
Public Class DisplayNameLocalizedAttribute
    Inherits System.ComponentModel.DisplayNameAttribute

    Public Typ As Type
    Public Nazov As String

    Public Sub New(lTyp As Type, Optional lNazov As String = Nothing)
        Typ = lTyp
        Nazov = lNazov
    End Sub

    Public Overrides ReadOnly Property DisplayName As String
        Get
            If String.IsNullOrEmpty(Nazov) Then Return String.Empty
            Return MLString.ml_string1(Nazov)
        End Get
    End Property
End Class
