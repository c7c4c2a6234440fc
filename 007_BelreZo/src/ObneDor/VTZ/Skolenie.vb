' Tracks one training record per person: training type, name parts, personal number, birth date,
' authorization group, who performed it, the training date and a validity date. TypSkolenia is a
' separate lookup holding a type name and a period value.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class Skolenie
    Inherits XPObjectObneDor

    <Persistent()>
    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    <DisplayName("Typ školenia")>
    <ShowInGrid()>
    <Size(25)>
    <Persistent()>
    Public TypSkolenia As TypSkolenia

    ''' <summary>
    ''' Text fields start as empty strings and OsobneCislo starts as 0, so new records begin with
    ''' empty values rather than Nothing.
    ''' </summary>
    <ShowInGrid()>
    <Persistent()>
    <DisplayName("Priezvisko")>
    <Size(25)>
    Public Priezvisko As String = ""

    <DisplayName("Meno")>
    <Size(25)>
    <Persistent()>
    <ShowInGrid()>
    Public Meno As String = ""
    <ShowInGrid()>
    <Size(10)>
    <DisplayName("Titul")>
    <Persistent()>
    Public Titul As String = ""

    <ShowInGrid()>
    <Persistent()>
    <DisplayName("Osobné číslo")>
    Public OsobneCislo As Integer = 0
    <Persistent()>
    <ShowInGrid()>
    <DisplayName("Dátum narodenia")>
    Public DatumNarodenia As Date

    <ShowInGrid()>
    <Persistent()>
    <DisplayName("Skupina oprávnenia")>
    <Size(20)>
    Public SkupinaOpravnenia As String = ""
    <DisplayName("Školenie vykonal")>
    <Persistent()>
    <ShowInGrid()>
    <Size(30)>
    Public SkolenieVykonal As KtoVykonal

    <ShowInGrid()>
    <DisplayName("Platnosť")>
    <Persistent()>
    Public Platnost As Date

    <DisplayName("Dátum školenia")>
    <Persistent()>
    <ShowInGrid()>
    Public DatumSkolenia As Date

End Class

Public Class TypSkolenia
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)>
    Public Oid As Guid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Size(25)>
    <DisplayName("Typ školenia")>
    <ShowInGrid()>
    <Persistent()>
    Public TypSkolenia As String = ""

    ''' <summary>
    ''' A plain integer with no unit stated in the code, and nothing here uses it to compute
    ''' Platnost.
    ''' </summary>
    <Persistent()>
    <DisplayName("Lehota školenia")>
    <ShowInGrid()>
    Public LehotaSkolenia As Integer = 0

End Class
End Namespace
