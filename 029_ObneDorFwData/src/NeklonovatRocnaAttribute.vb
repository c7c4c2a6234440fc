''' <summary>
''' Marker attribute for properties and fields; it carries no data.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class NeklonovatRocnaAttribute
    Inherits Attribute

End Class
