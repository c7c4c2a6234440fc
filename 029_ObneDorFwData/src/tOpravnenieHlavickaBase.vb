' Defines a permission header that owns a set of permission entries through the Zaznam-Opravnenie
' association. It carries no data of its own, so its log text is empty.
Imports DevExpress.Xpo, System.ComponentModel

<Aplikacia(Base.eAplikaciaTyp.Data)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("OpravnenieHlavickaBase", "OpravnenieHlavickaBase")>
Public Class tOpravnenieHlavickaBase
    Inherits XPObjectObneDor

    ''' <summary>
    ''' konstruktor objektu <see cref="tOpravnenieHlavickaBase"/>
    ''' </summary>
    ''' 
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' význam záznamu pre používateľa
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ' OpravnenieZaznam
    <Association("Zaznam-Opravnenie", GetType(tOpravnenieZaznamBase)), Aggregated>
    Public ReadOnly Property OpravnenieZaznam As XPCollectionSun
        Get
            ' Aggregated, so deleting the header also deletes each tOpravnenieZaznamBase that
            ' points to it through Hlavcika.
            Return GetCollection(NameOf(OpravnenieZaznam))
        End Get
    End Property

End Class
