''' <summary>
''' Attribute for properties and fields that stores a single InGrid value in Visible. The
''' parameterless form uses InGrid.Visible. The InGrid and nActions properties both read and write
''' that same field, so whichever is set last wins, whether through a constructor argument or a
''' named argument.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
Public Class ShowInGridAttribute
    Inherits Attribute

    Public Visible As Global.ObneDor.Fw.Data.InGrid

    Sub New()
        Visible = Global.ObneDor.Fw.Data.InGrid.Visible
    End Sub

    Sub New(IsVisible As Global.ObneDor.Fw.Data.InGrid)
        Visible = IsVisible
    End Sub

    ''' <summary>
    ''' The setting given as a named argument (InGrid:=, nActions:=), kept in Visible.
    ''' </summary>
    Public Property InGrid As Global.ObneDor.Fw.Data.InGrid
        Get
            Return Visible
        End Get
        Set(value As Global.ObneDor.Fw.Data.InGrid)
            Visible = value
        End Set
    End Property

    Public Property nActions As Global.ObneDor.Fw.Data.InGrid
        Get
            Return Visible
        End Get
        Set(value As Global.ObneDor.Fw.Data.InGrid)
            Visible = value
        End Set
    End Property
End Class
