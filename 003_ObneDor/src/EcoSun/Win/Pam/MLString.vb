Namespace EcoSun.Win.Pam

Module MLString
    Private RootNamespace As [String] = "ObneDor.EcoSun.Win.Pam"
    Private ResMgr As System.Resources.ResourceManager
    ''' <summary>
    ''' SupportedCultures
    ''' </summary>
    Public SupportedCultures() As [String] = {"en", "sk", "sk-SK"}
    ' Constructor
    Sub New()
        If RootNamespace.Length > 0 Then
            ' The base name must match the embedded resource name, for example
            ' "ObneDor.EcoSun.Win.Pam.MultiLang".
            ResMgr = New System.Resources.ResourceManager(RootNamespace & ".MultiLang", System.Reflection.Assembly.GetExecutingAssembly)
        Else
            ResMgr = New System.Resources.ResourceManager("MultiLang", System.Reflection.Assembly.GetExecutingAssembly)
        End If
    End Sub
    ''' <summary>
    ''' Set current culture
    ''' </summary>
    ''' <param name="ci">Culture info</param>
    Public Sub ml_UseCulture(ByVal ci As System.Globalization.CultureInfo)
        ' Only the calling thread switches language; other threads keep their own UI culture.
        System.Threading.Thread.CurrentThread.CurrentUICulture = ci
    End Sub
    ''' <summary>
    ''' Return string by StringID
    ''' </summary>
    ''' <param name="StringID">String ID</param>
    ''' <param name="Text">Text</param>
    ''' <returns>String value</returns>
    Public Function ml_string(ByVal StringID As Integer, Optional ByVal Text As [String] = "") As [String]
        Return ml_resource(StringID)
    End Function
    ''' <summary>
    ''' Return string by StringID or Nothing
    ''' </summary>
    ''' <param name="StringID">String ID</param>
    ''' <returns>String value</returns>
    Public Function ml_resource(ByVal StringID As Integer) As [String]
        ' Resource keys are the identifier prefixed with an underscore, so 12 looks up "_12".
        ' Lookup follows this thread's UI culture and returns Nothing if no culture has the key.
        Return ResMgr.GetString("_" & StringID.ToString)
    End Function
End Module

End Namespace
