' Gathers into one flat object values that the XML classes spread across several modules. Eleven
' names also appear on module_data_00005, DA5356 to DA5358 come from module_data_MO100307, DA6050
' to DA6053 from module_data_MO100387, and AR1394 and AR1395 from Module00002Data. DA5460 appears
' on none of those classes. Every property stores and returns its own field with no checks or
' conversion. The class holds no link to the XML classes and matches them by property name only.
Namespace EcoSun.Win.Pam.PracaB204_2026
Public Class module_data

    ''' <summary>
    ''' The order here does not follow module_data_00005: there AR1450 and AR1451 come after AQ5716,
    ''' while here they follow straight after AA1431.
    ''' </summary>
    Private _AA1431 As String

    Private _AR1450 As String

    Private _AR1451 As String

    Private _AJ8892 As String

    Private _AO2701 As String

    Private _AQ5716 As String

    Private _AO2697 As String

    Private _AQ3988 As String

    Private _AO2719 As String

    Private _AM5083 As String

    Private _AR1403 As String

    Private _DA5356 As String

    Private _DA5357 As String

    Private _DA5358 As String

    ''' <summary>
    ''' DA5460 has no source among the XML classes here, so it stays Nothing until it is set
    ''' directly.
    ''' </summary>
    Private _DA5460 As String

    ''' <summary>
    ''' This is the only field with an initial value, the same text as DA6050's default in
    ''' module_data_MO100387. A new instance therefore reports "Bratislava" before anything is
    ''' copied in; assigning Nothing clears it.
    ''' </summary>
    Private _DA6050 As String = "Bratislava"

    Private _DA6051 As String

    Private _DA6052 As String

    Private _DA6053 As String

    ''' <summary>
    ''' AR1394 and AR1395 come last here, after the DA values, whereas in questionnaire_001.vb they
    ''' sit in their own Module00002Data object.
    ''' </summary>
    Private _AR1394 As String

    Private _AR1395 As String

    Public Property AA1431 As String
        Get
            Return Me._AA1431
        End Get
        Set(value As String)
            ' Stored as given, with no trimming; Nothing and an empty string stay distinct.
            Me._AA1431 = value
        End Set
    End Property

    Public Property AR1450 As String
        Get
            Return Me._AR1450
        End Get
        Set(value As String)
            Me._AR1450 = value
        End Set
    End Property

    Public Property AR1451 As String
        Get
            Return Me._AR1451
        End Get
        Set(value As String)
            Me._AR1451 = value
        End Set
    End Property

    Public Property AJ8892 As String
        Get
            Return Me._AJ8892
        End Get
        Set(value As String)
            Me._AJ8892 = value
        End Set
    End Property

    Public Property AO2701 As String
        Get
            Return Me._AO2701
        End Get
        Set(value As String)
            Me._AO2701 = value
        End Set
    End Property

    Public Property AQ5716 As String
        Get
            Return Me._AQ5716
        End Get
        Set(value As String)
            Me._AQ5716 = value
        End Set
    End Property

    Public Property AO2697 As String
        Get
            Return Me._AO2697
        End Get
        Set(value As String)
            Me._AO2697 = value
        End Set
    End Property

    Public Property AQ3988 As String
        Get
            Return Me._AQ3988
        End Get
        Set(value As String)
            Me._AQ3988 = value
        End Set
    End Property

    Public Property AO2719 As String
        Get
            Return Me._AO2719
        End Get
        Set(value As String)
            Me._AO2719 = value
        End Set
    End Property

    Public Property AM5083 As String
        Get
            Return Me._AM5083
        End Get
        Set(value As String)
            Me._AM5083 = value
        End Set
    End Property

    Public Property AR1403 As String
        Get
            Return Me._AR1403
        End Get
        Set(value As String)
            Me._AR1403 = value
        End Set
    End Property

    Public Property DA5356 As String
        Get
            Return Me._DA5356
        End Get
        Set(value As String)
            Me._DA5356 = value
        End Set
    End Property

    Public Property DA5357 As String
        Get
            Return Me._DA5357
        End Get
        Set(value As String)
            Me._DA5357 = value
        End Set
    End Property

    Public Property DA5358 As String
        Get
            Return Me._DA5358
        End Get
        Set(value As String)
            Me._DA5358 = value
        End Set
    End Property

    Public Property DA5460 As String
        Get
            Return Me._DA5460
        End Get
        Set(value As String)
            Me._DA5460 = value
        End Set
    End Property

    Public Property DA6050 As String
        Get
            ' A new instance already returns "Bratislava", so a caller cannot tell an unset DA6050
            ' from one set to that text.
            Return Me._DA6050
        End Get
        Set(value As String)
            Me._DA6050 = value
        End Set
    End Property

    Public Property DA6051 As String
        Get
            Return Me._DA6051
        End Get
        Set(value As String)
            Me._DA6051 = value
        End Set
    End Property

    Public Property DA6052 As String
        Get
            Return Me._DA6052
        End Get
        Set(value As String)
            Me._DA6052 = value
        End Set
    End Property

    Public Property DA6053 As String
        Get
            Return Me._DA6053
        End Get
        Set(value As String)
            Me._DA6053 = value
        End Set
    End Property

    Public Property AR1394 As String
        Get
            Return Me._AR1394
        End Get
        Set(value As String)
            Me._AR1394 = value
        End Set
    End Property

    Public Property AR1395 As String
        Get
            Return Me._AR1395
        End Get
        Set(value As String)
            ' Like the other properties, this one has no side effects, so properties may be set in
            ' any order.
            Me._AR1395 = value
        End Set
    End Property
End Class
End Namespace
