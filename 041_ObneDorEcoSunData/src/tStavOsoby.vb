' Defines the read-only code book of person states for EcoSun: an indexed ordering value required
' by iPoradie, and a state text of up to 50 characters that LogString returns unchanged.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.ReadOnlyCodeBook),
NazovTabulky("Stav osoby", "Stavy osoby")> _
Public Class tStavOsoby
    Inherits XpoEcoSun
    Implements iPoradie

#Region " Interface and Overrides "

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Indexed, GroupField(cGroupHeaderSystem), DisplayName("Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <Size(50), ShowInGrid(InGrid.Yes), DisplayName("Stav")> _
    Public Property Stav As String

    ''' <summary>
    ''' A record with no Stav yields Nothing here.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Stav
        End Get
    End Property

#End Region

End Class
