' Looks up localized text by numeric ID in the embedded MultiLang resource table, using the
' thread's UI culture, which ml_UseCulture sets.
Namespace EcoSun.Win.Vtz
Module MLString
    Private RootNamespace As String = "ObneDor.EcoSun.Win.Vtz"
    Private ResMgr As Resources.ResourceManager
    Public SupportedCultures() As String = {"sk", "en"}

    ''' <summary>
    ''' Runs once before first use; the resource base name here becomes
    ''' "ObneDor.EcoSun.Win.Vtz.MultiLang".
    ''' </summary>
    Sub New()
        If (RootNamespace.Length > 0) Then
            ResMgr = New Resources.ResourceManager(RootNamespace + ".MultiLang", System.Reflection.Assembly.GetExecutingAssembly())
        Else
            ResMgr = New Resources.ResourceManager("MultiLang", System.Reflection.Assembly.GetExecutingAssembly())
        End If
    End Sub

    Sub ml_UseCulture(ByVal ci As System.Globalization.CultureInfo)
        System.Threading.Thread.CurrentThread.CurrentUICulture = ci
    End Sub 'ml_UseCulture

    ''' <summary>
    ''' Text is not used; the result comes only from the resource lookup.
    ''' </summary>
    Function ml_string(ByVal StringID As Integer, Optional ByVal Text As String = "") As String
        Return ml_resource(StringID)
    End Function 'ml_string

    Function ml_resource(ByVal StringID As Integer) As String
        ' Keys are the ID with an underscore prefix, so 42 looks up "_42".
        Return ResMgr.GetString("_" & StringID.ToString)
    End Function 'ml_resource

End Module 'MLString
End Namespace
