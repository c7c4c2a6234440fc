' Declares plain data carriers nested in FiscalEcoSun that hold values and contain no logic, so
' every field is filled and checked by whatever code creates them.
Imports System.Xml.XPath
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Dbf.Import
Imports Saxon.Api
Imports ObneDor.EcoSun.Data.Fiscal.Schemas.EvidenceTrzbReg
Imports ObneDor.EcoSun.Data.Fiscal.Schemas.Evidencie
Imports ObneDor.EcoSun.Data.Fiscal.Schemas.Catalogs
Imports ObneDor.EcoSun.Data.Fiscal
Imports DevExpress.XtraMap

Partial Public Class FiscalEcoSun

#Region " Types "

    ''' <summary>
    ''' The numbered groups 1 to 3 each carry three Decimal amounts (Spolu, Bez and the bare value),
    ''' while group 0 has only a Spolu total; nothing here keeps the amounts consistent with one
    ''' another or with Sumar.
    ''' </summary>
    Public Class BinaryJournalItem
        Public Property Oid As Guid
        Public Property DatumCas As Date
        Public Property Cislo As Integer
        Public Property CisloDU As Integer

        Public Property Sumar As Decimal
        Public Property SumarHruby As Decimal
        
        Public Property Dph1Spolu As Decimal
        Public Property Dph1Bez As Decimal
        Public Property Dph1 As Decimal

        Public Property Dph2Spolu As Decimal
        Public Property Dph2Bez As Decimal
        Public Property Dph2 As Decimal

        Public Property Dph3Spolu As Decimal
        Public Property Dph3Bez As Decimal
        Public Property Dph3 As Decimal

        Public Property Dph0Spolu As Decimal

        Public Property ID As String

    End Class

    ''' <summary>
    ''' Unlike DokladItem, Cislo is a String here and there is no ID or Total, so values cannot be
    ''' copied between the two types without conversion.
    ''' </summary>
    Public Class NeodoslanyDokladItem
        Public Property Oid As Guid
        Public Property Cislo As String
        Public Property Suma As Decimal
        Public Property Typ As String
        Public Property Datum As Date
    End Class

    Public Class DokladItem
        Public Property Oid As Guid
        Public Property Cislo As Integer
        Public Property Suma As Decimal
        Public Property Typ As String
        Public Property Datum As Date
        Public Property ID As String
        Public Property Total As Decimal
    End Class

    ''' <summary>
    ''' BlokStart and BlokKoniec are Long while DokladStart and DokladKoniec are Integer; each Pocet
    ''' count pairs with the Suma of the same suffix.
    ''' </summary>
    Public Class DennaUzavierkaItem
        Public Property Oid As Guid
        Public Property Datum As Date
        Public Property DatumVytvorenia As Date

        Public Property BlokStart As Long
        Public Property BlokKoniec As Long

        Public Property ZostatokPociatocny As Decimal
        Public Property ZostatokKoncovy As Decimal

        Public Property PocetPD As Integer
        Public Property PocetUF As Integer
        Public Property PocetVK As Integer
        Public Property PocetVY As Integer

        Public Property SumaPD As Decimal
        Public Property SumaUF As Decimal
        Public Property SumaVK As Decimal
        Public Property SumaVY As Decimal

        Public Property DokladStart As Integer
        Public Property DokladKoniec As Integer
    End Class

    ''' <summary>
    ''' Exposed as public fields rather than properties, so data binding and other tools that
    ''' reflect only over properties will not see them.
    ''' </summary>
    Public Class PlatidloDruhUcet
        Public Druh As eDruhPlatidla
        Public Ucet As tUcetAnalytika
        Public PohybClenenie As tPohybCleneniePenaznyDennik
    End Class

    Partial Public Class ZasuvkaStav

        ''' <summary>
        ''' No initializer here, so each dictionary starts as Nothing until it is assigned.
        ''' </summary>
        Private _Platidla As Dictionary(Of String, PlatidlaDetail)
        Private _Charakter As Dictionary(Of eCharakterKarty, CharakterDetail)

        ''' <summary>
        ''' Counters come in P, V and C triples per kind, except the deposit/withdrawal counter
        ''' below, which has only a P variant.
        ''' </summary>
        Property PocetTrzbaP As Integer
        Property PocetTrzbaV As Integer
        Property PocetTrzbaC As Integer

        Property PocetUhradaFaP As Integer
        Property PocetUhradaFaV As Integer
        Property PocetUhradaFaC As Integer


        Property PocetVkladVyberP As Integer

    End Class

#End Region

End Class
