' Fetches UI text in the current language from the embedded resource set named by the root
' namespace plus "MultiLang", keyed by an underscore and a numeric ID. The module constructor
' creates the ResourceManager once, before any member runs. ml_UseCulture sets the thread's UI
' culture, which GetString then uses to choose the language.
Imports System.Globalization
Imports System.Resources
Imports System.Threading
Imports System.Reflection

''' <summary>
''' Vytvorenie viac jazykovej apliakcie na zaklade udajn v arodziri
''' </summary>
Module MLString

    Private RootNamespace As String = "ObneDor.EcoSun.Win" ' Root level namespace
    Private ResMgr As System.Resources.ResourceManager

    Public SupportedCultures() As String = New String() {"en", "sk"} ' This array contains all supported cultures (from .RESX files)

    Sub New()
        If RootNamespace.Length > 0 Then
            ResMgr = New System.Resources.ResourceManager(RootNamespace & ".MultiLang", System.Reflection.Assembly.GetExecutingAssembly())
        Else
            ResMgr = New System.Resources.ResourceManager("MultiLang", System.Reflection.Assembly.GetExecutingAssembly())
        End If
    End Sub

    Public Sub ml_UseCulture(ByVal ci As System.Globalization.CultureInfo)
        Thread.CurrentThread.CurrentUICulture = ci
    End Sub

    ''' <summary>
    ''' Only StringID decides the result; the Text argument is not used here.
    ''' </summary>
    Public Function ml_string(ByVal StringID As Integer, Optional ByVal Text As String = "") As String
        ml_string = ml_resource(StringID)
    End Function

    Public Function ml_resource(ByVal StringID As Integer) As String
        ' For example, ID 42 looks up the key "_42". GetString gives Nothing when no culture in
        ' the fallback chain has that key.
        ml_resource = ResMgr.GetString("_" & StringID.ToString())
    End Function

End Module
