' Defines an XPO persistent record that holds a six-character text year and nine integer columns,
' bound to a DevExpress Session through the base class XPObjectObneDor. Each setter writes through
' XPO's SetPropertyValue, so changes are tracked by property name before the session saves them.
' The LogString override returns an empty string.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<NazovTabulky("CiselnikyData", "CiselnikyData")>
<Aplikacia(eAplikaciaTyp.Main)>
Public Class tCiselnikyData
    Inherits XPObjectObneDor

    ''' <summary>
    ''' These backing fields change only inside the property setters; assigning them directly would
    ''' bypass SetPropertyValue and its change tracking.
    ''' </summary>
    Private _ecoSun_CISELNIKY As Integer
    Private _eSW_CISELNIKY As Integer
    Private _oasis_CISELNIKY As Integer
    Private _pU_CISELNIKY As Integer
    Private _pAM_CISELNIKY As Integer
    Private _eSC_CISELNIKY As Integer
    Private _cRM_CISELNIKY As Integer
    Private _vTZ_CISELNIKY As Integer
    Private _uTZ_CISELNIKY As Integer
    Private _Rok As String

    ''' <summary>
    ''' XPO needs a constructor taking a Session to create and load instances, and passing it to the
    ''' base ties this object to that session's unit of work.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size(6) caps the persisted column length for Rok at six characters.
    ''' </summary>
    <Size(6)>
    Public Property Rok As String
        Get
            Return _Rok
        End Get
        Set(value As String)
            ' The string argument must match the property name exactly, because XPO reports the
            ' change under that name; renaming a property means updating its string too.
            SetPropertyValue(Of String)("Rok", _Rok, value)
        End Set
    End Property

    Public Property PU_CISELNIKY As Integer
        Get
            Return _pU_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PU_CISELNIKY", _pU_CISELNIKY, value)
        End Set
    End Property

    Public Property Oasis_CISELNIKY As Integer
        Get
            Return _oasis_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Oasis_CISELNIKY", _oasis_CISELNIKY, value)
        End Set
    End Property

    Public Property ESW_CISELNIKY As Integer
        Get
            Return _eSW_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("ESW_CISELNIKY", _eSW_CISELNIKY, value)
        End Set
    End Property

    Public Property EcoSun_CISELNIKY As Integer
        Get
            Return _ecoSun_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("EcoSun_CISELNIKY", _ecoSun_CISELNIKY, value)
        End Set
    End Property

    Public Property VTZ_CISELNIKY As Integer
        Get
            Return _vTZ_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("VTZ_CISELNIKY", _vTZ_CISELNIKY, value)
        End Set
    End Property

    Public Property UTZ_CISELNIKY As Integer
        Get
            Return _uTZ_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("UTZ_CISELNIKY", _uTZ_CISELNIKY, value)
        End Set
    End Property

    Public Property CRM_CISELNIKY As Integer
        Get
            Return _cRM_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("CRM_CISELNIKY", _cRM_CISELNIKY, value)
        End Set
    End Property

    Public Property ESC_CISELNIKY As Integer
        Get
            Return _eSC_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("ESC_CISELNIKY", _eSC_CISELNIKY, value)
        End Set
    End Property

    Public Property PAM_CISELNIKY As Integer
        Get
            Return _pAM_CISELNIKY
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PAM_CISELNIKY", _pAM_CISELNIKY, value)
        End Set
    End Property

    ''' <summary>
    ''' Every instance returns an empty string here, so this record supplies no text through
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
