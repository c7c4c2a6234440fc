' Defines the read-only code book of accounting states for EcoSun. It holds only an indexed
' ordering value from iPoradie and a name of up to 25 characters, which LogString returns as the
' record's log text.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.ReadOnlyCodeBook),
NazovTabulky("Účtovný stav", "Účtovné stavy")> _
Public Class tStavUctovny
    Inherits XpoEcoSun
    Implements iPoradie

#Region " Interface and Overrides "

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Indexed, GroupField(cGroupHeaderSystem), DisplayName("Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <Size(25), ShowInGrid(InGrid.Yes), DisplayName("Názov")> _
    Public Property Nazov As String

    <DisplayName("LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

#End Region

End Class
