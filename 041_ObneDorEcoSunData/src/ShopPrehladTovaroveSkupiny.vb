' Holds the parameters of an overview report by goods group or warehouse and builds its plain-text
' print header. The constructor stores the date range, type, summary flag and DKP, and opens a
' unit of work over the given ADE.
Imports DevExpress.XtraPrinting

Public Class ShopPrehladTovaroveSkupiny
    Enum eTyp
        Nedefinovane
        TovaroveSkupiny
        Sklady
    End Enum

    Private ReadOnly ADE As AplikaciaDataEcosun
    Private ReadOnly DatumOd As Date
    Private ReadOnly DatumDo As Date
    Private ReadOnly Typ As eTyp
    Private ReadOnly Sumar As Boolean
    Private ReadOnly DKP As String
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Sub New(pADE As AplikaciaDataEcosun, pDatumOd As Date, pDatumDo As Date, pTyp As eTyp, sumarka As Boolean, pDKP As String)
        ADE = pADE
        DatumOd = pDatumOd
        DatumDo = pDatumDo
        Typ = pTyp
        Sumar = sumarka
        Me.DKP = pDKP
        ' A new UnitOfWorkEcoSun is created for each instance rather than being passed in by the
        ' caller.
        Uow = New UnitOfWorkEcoSun(ADE)
    End Sub

    Public Function VratTextIba() As String
        Dim vTextTlace As String = String.Empty

        ' Lines are joined with Environment.NewLine, and the "d" format prints today's date in the
        ' current culture's short date pattern.
        vTextTlace = "PREHĽAD DENNÝCH TRŽIEB" & Environment.NewLine
        vTextTlace += "=========,=========,=========,=========," & Environment.NewLine
        vTextTlace += "CELOK" & Environment.NewLine
        vTextTlace += "Dátum tlače: " & Now.ToString("d") & Environment.NewLine

        Return vTextTlace

    End Function

    ''' <summary>
    ''' Pomocna trieda pre tlac
    ''' </summary>
    Public Class PrehladTS
        Public RefVratDatum As Date
        Public CisloPovodnejFA As String
        Public CisloPolozky As String
        Public CenaBezDph As Decimal
        Public CenaDph As Decimal

    End Class
End Class
