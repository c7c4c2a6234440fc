' Pairs a tPokladnicnyDoklad with a tDokladFS in one in-memory report row. The caller assigns both
' references, and the class has no logic of its own.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<VisibleForReport>
<NonPersistent()> _
Public Class tTlacakPokladnicnyDokladFENREVEL : Inherits XPObjectObneDor

	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

    ''' <summary>
    ''' Both references are independent and may be Nothing; nothing here links or checks them
    ''' against each other.
    ''' </summary>
    Private Property _pokladnicnyDoklad As tPokladnicnyDoklad
    <DXDisplayName(GetType(tTlacakPokladnicnyDokladFENREVEL), "EcoSunDataRes", "PokladnicnyDoklad", "Pokladničný doklad")>
    Public Property PokladnicnyDoklad() As tPokladnicnyDoklad
        Get
            Return _pokladnicnyDoklad
        End Get
        Set(ByVal value As tPokladnicnyDoklad)
            _pokladnicnyDoklad = value
        End Set
    End Property

    Private Property _dokladFS As tDokladFS
    <DXDisplayName(GetType(tTlacakPokladnicnyDokladFENREVEL), "EcoSunDataRes", "DokladFS", "Doklad FS")>
    Public Property DokladFS() As tDokladFS
        Get
            Return _dokladFS
        End Get
        Set(ByVal value As tDokladFS)
            _dokladFS = value
        End Set
    End Property

	''' <summary>
	''' Returns an empty string, so this row adds no text to logging.
	''' </summary>
	Public Overrides ReadOnly Property LogString() As String
		Get
			Return String.Empty
		End Get
    End Property

End Class
