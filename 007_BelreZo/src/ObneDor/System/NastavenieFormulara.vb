' Persists form settings as a chain of XPO objects: a NastavenieFormulara owns Pohlad objects,
' each Pohlad owns Rozlozenie objects, each Rozlozenie owns Panel objects, and each Panel owns
' NastavenieGridu objects. Every link is a named association pair, with a collection on the parent
' and a reference on the child. Every parent side is Aggregated, so deleting a NastavenieFormulara
' removes the whole chain beneath it. OtvoreneOkna stands apart with no associations. All six
' classes get a generated Guid key and offer a parameterless and a session constructor.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.System
Public Class NastavenieFormulara
    Inherits XPCustomObjectExt

    <Key(AutoGenerate:=True)> Public Oid As Guid
    ''' <summary>
    ''' Indexed so that rows can be found by this string, but the index does not make the value
    ''' unique.
    ''' </summary>
    <Indexed()> Public Formular As String
    Public PoziciaX, PoziciaY As Integer
    Public VelkostX, VelkostY As Integer
    Public WindowState As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' The association name must be spelled exactly as on Pohlad.Formular. GetCollection is given
    ''' the property name, and XPO fills the collection with the Pohlad rows whose Formular points
    ''' here.
    ''' </summary>
    <Aggregated(), Association("Formular-Pohlad", GetType(Pohlad))> Public ReadOnly Property Pohlady As XPCollectionSun
        Get
            Return GetCollection("Pohlady")
        End Get
    End Property

End Class

Public Class Pohlad
    Inherits XPCustomObjectExt
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Association("Formular-Pohlad")> Public Formular As NastavenieFormulara
    Public Nazov As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    <Association("Pohlad-Layout", GetType(Rozlozenie)), Aggregated()> Public ReadOnly Property Rozlozenia() As XPCollectionSun
        Get
            Return GetCollection("Rozlozenia")
        End Get
    End Property

End Class

Public Class Rozlozenie
    Inherits XPCustomObjectExt
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Association("Pohlad-Layout")> Public Pohlad As Pohlad
    Public Nazov As String
    ''' <summary>
    ''' Raw bytes stored as given; nothing in this class reads or interprets them.
    ''' </summary>
    Public Data As Byte()

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub


    <Aggregated(), Association("Layout-Panel", GetType(Panel))> Public ReadOnly Property Panely As XPCollectionSun
        Get
            Return GetCollection("Panely")
        End Get
    End Property
End Class

Public Class Panel
    Inherits XPCustomObjectExt

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Association("Layout-Panel")> Public Rozlozenie As Rozlozenie
    Public Nazov As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub


    <Association("Panel-GridView", GetType(NastavenieGridu)), Aggregated()> Public ReadOnly Property NastaveniaGridov As XPCollectionSun
        Get
            Return GetCollection("NastaveniaGridov")
        End Get
    End Property
End Class

Public Class NastavenieGridu
    Inherits XPCustomObjectExt

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <Association("Panel-GridView")> Public Panel As Panel
    Public Nazov As String
    ''' <summary>
    ''' A Guid with no association attribute, so XPO stores it as a plain value and enforces no link
    ''' to another row.
    ''' </summary>
    Public Pozicia As Guid

    Public Data() As Byte

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

End Class

Public Class OtvoreneOkna
    Inherits XPCustomObjectExt

    <Key(AutoGenerate:=True)> Public Oid As Guid
    Public Trieda As String
    Public Nazov, NazovPohladu As String
    Public ParamTypPohladu As Integer
    ''' <summary>
    ''' Poradie and Aktivne are plain stored values; no code here keeps Poradie unique or limits
    ''' Aktivne to a single row.
    ''' </summary>
    Public Poradie As Integer
    Public Aktivne As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class
End Namespace
