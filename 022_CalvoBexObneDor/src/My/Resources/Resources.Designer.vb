' Written from its callers: the CRM program's resources (CRM/Aktivita.vb shows an activity's kind with the images
' BO_Task, Project_Centre1, BO_Contact and BO_Organization). Resources.resx beside it holds no images: each reads as
' Nothing (no image) until one is added there.
Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CalvoBex.ObneDor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property BO_Task() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BO_Task", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Project_Centre1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Project_Centre1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Contact() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BO_Contact", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BO_Organization() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BO_Organization", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
