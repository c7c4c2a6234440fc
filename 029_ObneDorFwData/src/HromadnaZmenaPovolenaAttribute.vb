' Attribute for properties that holds a comma-separated field list in Polia and a value field in
' ValuePole, which defaults to Oid and is also reachable as FmColName or aKeyName. DisplayPole,
' GridLookup, Typ and Criteria are filled only when the list is non-empty. DisplayPole is the
' first listed field, so Nazov,Kod gives Polia {Nazov, Kod} and DisplayPole Nazov.
Imports ObneDor.Fw.Base
<AttributeUsage(AttributeTargets.Property)>
Public Class HromadnaZmenaPovolenaAttribute
    Inherits Attribute


    Public Polia() As String
    Public DisplayPole As String
    Public GridLookup As Boolean = False
    Public CheckedComboBox As Boolean = False
    Public ValuePole As String
    Public Typ As Type
    Public Criteria As String

    ''' <summary>
    ''' The key column named as FmColName:= or aKeyName:= (e.g. "Oid"): the value field, as lValuePole.
    ''' </summary>
    Public Property FmColName As String
        Get
            Return ValuePole
        End Get
        Set(value As String)
            ValuePole = value
        End Set
    End Property

    Public Property aKeyName As String
        Get
            Return ValuePole
        End Get
        Set(value As String)
            ValuePole = value
        End Set
    End Property

    Sub New(Optional lPolia As String = "", Optional lGridLookup As Boolean = False, Optional lCriteria As String = Nothing, Optional lTyp As Type = Nothing,
            Optional lCheckedComboBox As Boolean = False, Optional lValuePole As String = "Oid")
        ' With the default empty text, Split still returns one empty element, so Polia is never
        ' Nothing.
        Polia = lPolia.Split(",")
        CheckedComboBox = lCheckedComboBox
        ValuePole = lValuePole

        ' With an empty list, lGridLookup, lTyp and lCriteria are ignored even when they are
        ' passed.
        If Not ExtensionsString.IsEmpty(lPolia) Then
            DisplayPole = lPolia.Split(",")(0)
            GridLookup = lGridLookup
            Typ = lTyp
            Criteria = lCriteria
        End If
    End Sub
End Class
