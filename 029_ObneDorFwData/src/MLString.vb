''' <summary>
''' Looks up localized strings in the EnumResource resources of this assembly.
''' </summary>
Module MLString
    ' Define the Root namespace
    Private RootNamespace As String = "ObneDor.Fw.Data"

    ' Defines the resource manager to use.
    Private ResMgr As System.Resources.ResourceManager

    Sub New()
        ' If the value is not an empty string, then the root namespace 
        ' is added to the resource name. 
        If RootNamespace.Length > 0 Then
            ResMgr = New System.Resources.ResourceManager(RootNamespace & ".EnumResource", System.Reflection.Assembly.GetExecutingAssembly())
        Else
            ResMgr = New System.Resources.ResourceManager("EnumResource", System.Reflection.Assembly.GetExecutingAssembly())
        End If
    End Sub

    ''' <summary>
    ''' When no entry exists the key itself is returned, so a missing translation shows the key
    ''' instead of Nothing.
    ''' </summary>
    Function ml_string1(ByVal StringID As String) As String
        Dim tmp As String
        tmp = ResMgr.GetString(StringID)
        If Not IsNothing(tmp) Then
            Return tmp
        Else
            Return StringID
        End If
    End Function

End Module

Friend Class ml_DisplayNameAttribute
    Inherits DevExpress.Xpo.DisplayNameAttribute

    ''' <summary>
    ''' The name is resolved once, when the attribute is built, in the UI culture current at that
    ''' moment.
    ''' </summary>
    Public Sub New(ByVal StringID As String)
        MyBase.New(ml_string1(StringID))
    End Sub

End Class

Friend Class ml_DXDisplayNameAttribute

    Public Sub New(ByVal StringID As String)
    End Sub

End Class
