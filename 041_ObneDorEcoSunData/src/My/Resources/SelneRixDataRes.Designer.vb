' Written from its callers: the strongly typed resource module that 041's code reads as My.Resources.SelneRixDataRes.
' It holds only the names the code reads; their texts are in SelneRixDataRes.resx beside it.
Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module SelneRixDataRes

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ObneDor.EcoSun.Data.SelneRixDataRes", GetType(SelneRixDataRes).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property Koniec() As String
            Get
                Return ResourceManager.GetString("Koniec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mailingy() As String
            Get
                Return ResourceManager.GetString("Mailingy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Osoby() As String
            Get
                Return ResourceManager.GetString("Osoby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PostMailing() As String
            Get
                Return ResourceManager.GetString("PostMailing", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Projekt() As String
            Get
                Return ResourceManager.GetString("Projekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zariadenia() As String
            Get
                Return ResourceManager.GetString("Zariadenia", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
