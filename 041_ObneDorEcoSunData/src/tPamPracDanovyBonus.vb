' Defines an XPO-persisted record in table PamPracDanovyBonus that ties a tPamRodina record to a
' text of calendar months and a tax bonus amount. Every setter goes through SetPropertyValue, so
' the session records each change, and LogString contributes no text.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<NazovTabulkyAttribute("PamPracDanovyBonus", "PamPracDanovyBonus"), AplikaciaAttribute(eAplikaciaTyp._99_Admin)> _
Public Class tPamPracDanovyBonus
    Inherits XpoEcoSun

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' This holds a reference to another persisted object rather than a plain value.
    ''' </summary>
    Private _dieta As tPamRodina
    Public Property Dieta As tPamRodina
        Get
            Return _dieta
        End Get
        Set(ByVal value As tPamRodina)
            SetPropertyValue(Of tPamRodina)("Dieta", _dieta, value)
        End Set
    End Property

    ''' <summary>
    ''' SizeAttribute limits the stored column to 100 characters.
    ''' </summary>
    Private _kalendarneMesiace As String
    <SizeAttribute(100)>
    Public Property KalendarneMesiace As String
        Get
            Return _kalendarneMesiace
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KalendarneMesiace", _kalendarneMesiace, value)
        End Set
    End Property

    Private _sumaDanovehoBonusu As Decimal
    Public Property SumaDanovehoBonusu As Decimal
        Get
            Return _sumaDanovehoBonusu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("SumaDanovehoBonusu", _sumaDanovehoBonusu, value)
        End Set
    End Property

    ''' <summary>
    ''' This always returns an empty string, so this class adds nothing to any log that reads
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
