Imports System.Reflection

''' <summary> Checks the helpers make on what a request's body brought. </summary>
Friend Module ApiFunkcie

    ''' <summary>
    ''' True when the object brought nothing: each public property that can be read is Nothing, an empty text, an
    ''' empty list or its type's default value (a body of "{}" binds to such an object).
    ''' </summary>
    Friend Function AreAllPropertiesEmpty(obj As Object) As Boolean
        If obj Is Nothing Then Return True
        For Each p As PropertyInfo In obj.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            If Not p.CanRead OrElse p.GetIndexParameters().Length > 0 Then Continue For
            Dim v As Object = p.GetValue(obj)
            If v Is Nothing Then Continue For
            If TypeOf v Is String Then
                If CStr(v) <> "" Then Return False
            ElseIf TypeOf v Is ICollection Then
                If DirectCast(v, ICollection).Count > 0 Then Return False
            ElseIf v.GetType().IsValueType Then
                If Not v.Equals(Activator.CreateInstance(v.GetType())) Then Return False
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary> The object as indented JSON text (kept with a record for later inspection). </summary>
    Friend Function FormatJson(obj As Object) As String
        Return Newtonsoft.Json.JsonConvert.SerializeObject(obj, Newtonsoft.Json.Formatting.Indented)
    End Function

End Module
