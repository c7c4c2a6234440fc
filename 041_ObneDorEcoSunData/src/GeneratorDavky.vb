' Holds the abstract base of the batch generator: a derived class supplies the document Oids to
' process and the handling of each one, and the code in the other parts of this class runs the
' loop and writes the journal lines. The constructor takes the unit of work and the application
' data from the GenerovanieDavky instance it receives, so journal objects are created in the
' batch's unit of work. sb collects the result text.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class GeneratorDavky
    Implements IDisposable

    Protected oAplikaciaData As AplikaciaDataEcosun
    Protected uow As UnitOfWorkEcoSun
    Protected gdi As GenerovanieDavky
    Protected sb As New Text.StringBuilder

    Public MustOverride Property PriebehText As String
    Public MustOverride Property Agenda As eDennikAgenda
    Public MustOverride Property Modul As eDennikModul

    ''' <summary>
    ''' Supplies the Oids that GenerovanieUctovnejDavky loops over, calling SpracujDoklad once for
    ''' each of them.
    ''' </summary>
    Protected MustOverride Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
    Protected MustOverride Sub SpracujDoklad(Oid As Guid)

    Public Sub New(gd As GenerovanieDavky)
        gdi = gd
        uow = gdi.uow
        oAplikaciaData = gd.oAplikaciaData
    End Sub

    Protected Class KontaciaGroup
        Property TypKontacie As eTypKontacie
        Property Ucet As tUcetAnalytika
        Property HS As tHS
        Property Zakazka As tPripad
    End Class

    ''' <summary>
    ''' One candidate journal line. It is either the sum of a group of postings or a copy of a
    ''' single posting, and the PomernyOdpocet, DphPlnenie and DPH fields are filled only by the
    ''' Kratene and Koeficient summaries.
    ''' </summary>
    Public Class KontaciaSum
        Property ManualnaKontaciaPol As tManualnaKontaciaPol
        Property Polozka As Integer
        Property PC As Integer
        Property Datum As Date
        Property Ucet As tUcetAnalytika
        Property HS() As tHS
        Property Zakazka As tPripad
        Property MaDat As Decimal
        Property Dal As Decimal
        Property Mena As tMena
        Property Kurz As Decimal
        Property MaDatCM As Decimal
        Property DalCM As Decimal
        Property Poznamka As String
        Property Poznamka2 As String
        Property Saldo As tSaldo
        Property SaldoPol As tSaldoPol
        Property Organizacia As tOrganizacia
        Property VS As String
        Property TypKontacie As eTypKontacie
        Property Sklad As String
        Property PomernyOdpocet As Decimal
        Property PomernyOdpocetZaklad As Decimal
        Property BezKrateniaZakladu As Boolean
        Property DphPlnenie As tDphPlnenie
        Property DPH As Decimal
    End Class
End Class
