' Image resource EditVykonTechnika.vb names (the Dalveria logo put on the technician's performance sheet) that no
' resource designer part held; same form as the images in Resources.15.Designer.vb (read through the
' ResourceManager; the image entry comes with the plain resources).
Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Public Module Resources

        Public ReadOnly Property Dalveria() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dalveria", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
