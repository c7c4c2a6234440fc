' Defines the read-only code book of mail states for EcoSun, with a name, a type number and a
' Pevne flag that protects a record from deletion. When a record is deleted, OnDeleting refuses
' fixed records before any base logic runs.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.ReadOnlyCodeBook),
NazovTabulky("Stav pošty", "Stavy pošty")> _
Public Class tStavPosty
    Inherits XpoEcoSun
    Implements iPoradie

#Region " Interface and Overrides "

    ''' <summary>
    ''' Accepts a general XPO Session but casts it to UnitOfWorkEcoSun, so any other session type
    ''' fails here with an InvalidCastException.
    ''' </summary>
    Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    <Indexed, GroupField(cGroupHeaderSystem), DisplayName("Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <Size(20), ShowInGrid(InGrid.Yes), DisplayName("Názov")> _
    Public Property Nazov As String

    <DisplayName("Typ ID")> _
    Public Property TypID As Integer

    <DisplayName("Pevné")> _
    Public Property Pevne As Boolean = False

    Protected Overrides Sub OnDeleting()
        If Pevne() Then
            Throw New Fw.Data.RecordDeletionForbidden(My.Resources.Tento_stav_pošty_nie_je_možné_)
        Else
            MyBase.OnDeleting()
        End If
    End Sub

    <DisplayName("LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

#End Region

End Class
