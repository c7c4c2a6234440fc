' Records one conversion run: its start, end and duration, an Integer PrebiehaKonvevrzia value,
' and the user who ran it.
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Obnedor)>
Public Class tKonverzia
    Inherits XPObjectBase

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' The four auto-implemented properties bypass SetPropertyValue, so only assigning Uzivatel
    ''' raises the object's change notification; TrvanieKonverzie is not computed from the two dates
    ''' here.
    ''' </summary>
    Public Property TrvanieKonverzie As TimeSpan

    Public Property ZaciatokKonverzie As Date

    Public Property KoniecKonverzie As Date

    Public Property PrebiehaKonvevrzia As Integer

    Private _Uzivatel As tUzivatel
    <ComponentModel.DXDisplayName(GetType(tKonverzia), "FwDataRes", "Uzivatel", "Používateľ")> Public Property Uzivatel() As tUzivatel
        Get
            Return _Uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Uzivatel", _Uzivatel, value)
        End Set
    End Property

End Class
