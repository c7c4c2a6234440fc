' Defines one permission entry: a user paired with read, write and delete flags, tied to a
' tOpravnenieHlavickaBase header through Hlavcika. A validator is attached in the constructor, so
' it is in place from the moment the object exists. The entry's log text is empty.
Imports DevExpress.Xpo, System.ComponentModel

<Aplikacia(Base.eAplikaciaTyp.Data)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("OpravnenieZaznamBase", "OpravnenieZaznamBase")>
Public Class tOpravnenieZaznamBase
    Inherits XPObjectObneDor

    Private _Uzivatel As tUzivatelBase
    ''' <summary>
    ''' All three flags start as False, so a new entry grants nothing until a flag is set.
    ''' </summary>
    Private _ReadRecord As Boolean = False
    Private _WriteRecord As Boolean = False
    Private _DeleteRecord As Boolean = False
    Private _Hlavcika As tOpravnenieHlavickaBase

    ''' <summary>
    ''' konstruktor objektu <see cref="tOpravnenieZaznamBase"/>
    ''' </summary>
    ''' 
    Public Sub New(ByVal session As Session)
        MyBase.New(session)

        ' XPO uses this constructor for new objects and for rows it loads. Each time, a fresh
        ' tOpravnenieZaznamBaseValidator goes to ValidatorGlobal.PridajValidator, and the
        ' validator it returns is bound to this instance.
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tOpravnenieZaznamBaseValidator)
        Me.InitValidator(lValidator)
    End Sub

    ' Uzivatel
    Public Property Uzivatel As tUzivatelBase
        Get
            Return _Uzivatel
        End Get
        Set(value As tUzivatelBase)
            SetPropertyValue("Uzivatel", _Uzivatel, value)
        End Set
    End Property

    ' ReadRecord
    <DXDisplayName(GetType(tOpravnenieZaznamBase), "FwDataRes", "ReadRecord", "Čítanie"), Indexed>
    Public Property ReadRecord As Boolean
        Get
            ' ReadRecord is the only flag marked Indexed, so filtering entries by read access can
            ' use a database index.
            Return _ReadRecord
        End Get
        Set(value As Boolean)
            SetPropertyValue("ReadRecord", _ReadRecord, value)
        End Set
    End Property

    ' WriteRecord
    <DXDisplayName(GetType(tOpravnenieZaznamBase), "FwDataRes", "WriteRecord", "Zápis")>
    Public Property WriteRecord As Boolean
        Get
            Return _WriteRecord
        End Get
        Set(value As Boolean)
            SetPropertyValue("WriteRecord", _WriteRecord, value)
        End Set
    End Property

    ' DeleteRecord
    <DXDisplayName(GetType(tOpravnenieZaznamBase), "FwDataRes", "DeleteRecord", "Výmaz")>
    Public Property DeleteRecord As Boolean
        Get
            Return _DeleteRecord
        End Get
        Set(value As Boolean)
            SetPropertyValue("DeleteRecord", _DeleteRecord, value)
        End Set
    End Property

    ''' <summary>
    ''' význam záznamu pre používateľa
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' hlavička oprávnení
    ''' </summary>
    ''' 
    <Association("Zaznam-Opravnenie", GetType(tOpravnenieHlavickaBase))>
    Public Property Hlavcika As tOpravnenieHlavickaBase
        Get
            Return _Hlavcika
        End Get
        Set(value As tOpravnenieHlavickaBase)
            ' Both ends share the Zaznam-Opravnenie association, so setting Hlavcika also adds the
            ' entry to that header's OpravnenieZaznam collection. Setting it to Nothing detaches
            ' the entry.
            SetPropertyValue("Hlavcika", _Hlavcika, value)
        End Set
    End Property

End Class
