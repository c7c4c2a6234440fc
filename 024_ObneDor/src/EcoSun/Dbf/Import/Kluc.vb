' Presents two tables, Kluc and Moduly, as read-only typed properties built on VfpDbf. Every
' property forwards a fixed column name to a base-class helper chosen by type (GetRowString,
' GetRowInteger, GetRowDate or GetRowBoolean) and returns what that helper yields on each access,
' keeping no state of its own.
Namespace EcoSun.Dbf.Import
Public Class Kluc
    Inherits VfpDbf

    Public Overridable ReadOnly Property app As String
        Get
            Return Me.GetRowString("app")
        End Get
    End Property
    Public Overridable ReadOnly Property id As String
        Get
            Return Me.GetRowString("id")
        End Get
    End Property
    Public Overridable ReadOnly Property ak As String
        Get
            Return Me.GetRowString("ak")
        End Get
    End Property
    Public Overridable ReadOnly Property up As String
        Get
            Return Me.GetRowString("up")
        End Get
    End Property
    ''' <summary>
    ''' The column is read as an integer and assigned to a Decimal local, which converts it exactly,
    ''' so a stored 7 comes back as 7D. Changing the property type to Integer would alter the public
    ''' signature for every caller.
    ''' </summary>
    Public Overridable ReadOnly Property lan As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("lan")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property datum As Date
        Get
            Return Me.GetRowDate("datum")
        End Get
    End Property
    Public Overridable ReadOnly Property hash As String
        Get
            Return Me.GetRowString("hash")
        End Get
    End Property

End Class

''' <summary>
''' Moduly repeats the app and hash column names of Kluc but is a separate type with no shared base
''' beyond VfpDbf, so changing one class leaves the other untouched.
''' </summary>
Public Class Moduly
    Inherits VfpDbf

    Public Overridable ReadOnly Property app As String
        Get
            Return Me.GetRowString("app")
        End Get
    End Property
    Public Overridable ReadOnly Property pc As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("pc")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property pc_i As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("pc_i")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property popis As String
        Get
            Return Me.GetRowString("popis")
        End Get
    End Property
    Public Overridable ReadOnly Property zapnuty As Boolean
        Get
            Return Me.GetRowBoolean("zapnuty")
        End Get
    End Property
    Public Overridable ReadOnly Property modul As String
        Get
            Return Me.GetRowString("modul")
        End Get
    End Property
    Public Overridable ReadOnly Property uroven As Decimal
        Get
            Dim value As Decimal = Me.GetRowInteger("uroven")
            Return value
        End Get
    End Property
    Public Overridable ReadOnly Property hash As String
        Get
            Return Me.GetRowString("hash")
        End Get
    End Property

End Class
End Namespace
