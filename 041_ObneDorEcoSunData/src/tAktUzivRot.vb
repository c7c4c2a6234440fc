' Persistent XPO record that stores, per user, a year, a period and an application type. Each
' setter goes through SetPropertyValue so the session tracks the change, and the class attributes
' give the table names, the owning application type and a system code-list classification.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("AktUzivRot", "AktUzivRot")>
<AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.Admin)>
<TypTabulkyAttribute(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Systemovy)>
Public Class tAktUzivRot
    Inherits XpoEcoSun
    Public Sub New(ByVal session As Session)
        ' The session is cast to UnitOfWorkEcoSun for the base constructor, so passing any other
        ' kind of Session throws InvalidCastException when the object is created.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _uzivatel As ObneDor.Fw.Data.tUzivatel
    ''' <summary>Uzivatel ak je zapnuta sr.</summary>
    Public Property Uzivatel As ObneDor.Fw.Data.tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(value As ObneDor.Fw.Data.tUzivatel)
            SetPropertyValue(Of ObneDor.Fw.Data.tUzivatel)(NameOf(Uzivatel), _uzivatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(6) on the property limits the stored year column to six characters, and Obdo below is
    ''' limited to four.
    ''' </summary>
    Private _Rok As String
    ''' <summary>Rok ak je zapnuta sr.</summary>
    <Size(6)>
    Public Property Rok As String
        Get
            Return _Rok
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Rok), _Rok, value)
        End Set
    End Property

    Private _Obdo As String
    ''' <summary>Obdo ak je zapnuta sr.</summary>
    <Size(4)>
    Public Property Obdo As String
        Get
            Return _Obdo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Obdo), _Obdo, value)
        End Set
    End Property

    Private _TypApp As ObneDor.Fw.Base.eAplikaciaTyp
    ''' <summary>Druh zapnutej sr.</summary>
    Public Property TypApp As ObneDor.Fw.Base.eAplikaciaTyp
        Get
            Return _TypApp
        End Get
        Set(value As ObneDor.Fw.Base.eAplikaciaTyp)
            SetPropertyValue(Of ObneDor.Fw.Base.eAplikaciaTyp)(NameOf(TypApp), _TypApp, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns empty text, so anything that reads LogString gets no description of this
            ' record.
            Return String.Empty
        End Get
    End Property
End Class
