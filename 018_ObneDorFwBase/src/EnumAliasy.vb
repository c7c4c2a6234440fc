Imports System.Reflection

''' <summary>
''' The framework's enums give some values several names (the names other files of the program use for the same
''' member). Enum.ToString, GetNames and GetValues would then pick any of the names and list a value once per
''' name; these functions list each value once, under the name it was declared with first.
''' </summary>
Public Module EnumAliasy

    ''' <summary> The first declared name of the value (as ToString for a value no member has, e.g. combined flags). </summary>
    Public Function NazovHodnoty(ByVal pHodnota As [Enum]) As String
        If pHodnota Is Nothing Then Return Nothing
        For Each pole As FieldInfo In pHodnota.GetType().GetFields(BindingFlags.Public Or BindingFlags.Static)
            If pole.GetValue(Nothing).Equals(pHodnota) Then Return pole.Name
        Next
        Return pHodnota.ToString()
    End Function

    ''' <summary>
    ''' The enum's values as Enum.GetValues gives them (ordered by value), each value once, for lists to choose
    ''' from: values whose first declared member is marked Browsable(False) (states other files name that are
    ''' no choice of their own) are left out.
    ''' </summary>
    Public Function HodnotyEnumu(ByVal pTyp As Type) As Array
        Dim hodnoty As New List(Of Object)
        Dim videne As New HashSet(Of Object)
        For Each hodnota As Object In [Enum].GetValues(pTyp)
            If Not videne.Add(hodnota) Then Continue For
            Dim pole As FieldInfo = pTyp.GetField(NazovHodnoty(CType(hodnota, [Enum])))
            Dim browsable = If(pole Is Nothing, Nothing, CType(Attribute.GetCustomAttribute(pole, GetType(System.ComponentModel.BrowsableAttribute)), System.ComponentModel.BrowsableAttribute))
            If browsable IsNot Nothing AndAlso Not browsable.Browsable Then Continue For
            hodnoty.Add(hodnota)
        Next
        Dim vysledok As Array = Array.CreateInstance(pTyp, hodnoty.Count)
        For i As Integer = 0 To hodnoty.Count - 1
            vysledok.SetValue(hodnoty(i), i)
        Next
        Return vysledok
    End Function

    ''' <summary> The names of HodnotyEnumu in the same order: each value's first declared name. </summary>
    Public Function NazvyEnumu(ByVal pTyp As Type) As String()
        Return HodnotyEnumu(pTyp).Cast(Of [Enum]).Select(Function(h) NazovHodnoty(h)).ToArray()
    End Function
End Module
