' Persistent XPO item tied to one tKategorieStrom through the tQualityTree-tQualityPolozky
' association and carrying an indexed Guid ID. It logs nothing: LogString is empty and saving
' switches WriteLog off.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<AplikaciaAttribute(eAplikaciaTyp.CRM)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Systemovy)>
<NazovTabulkyAttribute("KategorieStromPolozky", "KategorieStromPolozky")>
Public Class tKategorieStromPolozky
    Inherits XPObjectObneDor

    ''' <summary>
    ''' The session is cast to UnitOfWorkSun, so any other Session type throws InvalidCastException
    ''' here.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkSun))
    End Sub

    Private _Strom As tKategorieStrom
    <Association("tQualityTree-tQualityPolozky")>
    <DXDisplayName(GetType(tKategorieStromPolozky), "EcoSunDataRes", "Strom", "Strom")>
    Public Property Strom As tKategorieStrom
        Get
            Return _Strom
        End Get
        Set(ByVal Value As tKategorieStrom)
            ' The property name passed must match "Strom" exactly, or XPO tracks the change under
            ' the wrong member.
            SetPropertyValue(Of tKategorieStrom)("Strom", _Strom, Value)
        End Set
    End Property

    Private _iD As Guid
    <Indexed()>
    Public Property ID As Guid
        Get
            Return _iD
        End Get
        Set(ByVal Value As Guid)
            ' The Indexed attribute makes XPO create a database index on this column for lookups
            ' by ID.
            SetPropertyValue(Of Guid)("ID", _iD, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategorieStromPolozky), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Protected Overrides Sub OnSaving()
        ' WriteLog is cleared before the base save runs, so the base save sees logging as off for
        ' every item.
        WriteLog = False
        MyBase.OnSaving()
    End Sub

End Class
