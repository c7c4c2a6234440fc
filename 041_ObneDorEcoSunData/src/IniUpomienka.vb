Imports ObneDor.Fw.Base

Public Class IniUpomienka
    Inherits IniBase
    Implements IDisposable
    ''' <summary>
    ''' Passed to IniBase.UlozDefault when a profile is run.
    ''' </summary>
    Public VerziaINI As Integer = 8

    ''' <summary>
    ''' Default template 1.
    ''' </summary>
    Private _SablonaCislo As Integer = 1
    ''' <summary>
    ''' Cislo sablony pre tlac hromadnych upomienok
    ''' </summary>
    Public Property SablonaCislo As Integer
        Get
            Return _SablonaCislo
        End Get
        Set(ByVal value As Integer)
            _SablonaCislo = value
        End Set
    End Property

    Private _SablonaVlastna As Boolean = False
    ''' <summary>
    ''' Informacia, ze sablona nie je z enterprise vytvorena 
    ''' sablona upomienky, ale je ulozena v ecosune ako nahrada ineho programu
    ''' Pokial je pouzita testovacia, tak je to nula.
    ''' </summary>
    Public Property SablonaVlastna As Boolean
        Get
            Return _SablonaVlastna
        End Get
        Set(ByVal value As Boolean)
            _SablonaVlastna = value
        End Set
    End Property

    ''' <summary>
    ''' Default 7 days after the due date.
    ''' </summary>
    Private _DniPoSplatnosti As Integer = 7
    Public Property DniPoSplatnosti As Integer
        Get
            Return _DniPoSplatnosti
        End Get
        Set(ByVal value As Integer)
            _DniPoSplatnosti = value
        End Set
    End Property


    ''' <summary>
    ''' Whole euros only. The default 0 sets no minimum amount.
    ''' </summary>
    Private _SumaVacsiaAko As Integer = 0
    ''' <summary>
    ''' Výška sumy v Eur, od ktorej budú vytvárané upomienky
    ''' </summary>
    ''' <value></value>
    Public Property SumaVacsiaAko As Integer
        Get
            Return _SumaVacsiaAko
        End Get
        Set(ByVal value As Integer)
            _SumaVacsiaAko = value
        End Set
    End Property

    Private _neodosielatZnovaTyp As Boolean = False
    ''' <summary>
    ''' Určuje, že hromadnú odoslanú upomienku nepokladáme za odoslanú, tak ju zasa
    ''' pošle aj na budúce
    ''' </summary>
    ''' <value>Ak je True, tak upomienky, pri opätovnom spúšťaní rovnakého dávkového
    ''' výpočtu, nebudú považované za odoslané.</value>
    Public Property NeodosielatZnovaTyp As Boolean
        Get
            Return _neodosielatZnovaTyp
        End Get
        Set(ByVal value As Boolean)
            _neodosielatZnovaTyp = value
        End Set
    End Property


    Private _CestaPreUlozenie As String = String.Empty
    ''' <summary>
    ''' Určuje adresár, na ktorý by sme mali ukladať vygenerované 
    ''' hromadné upomienky
    ''' </summary>
    ''' <value></value>
    Public Property CestaPreUlozenie As String
        Get
            Return _CestaPreUlozenie
        End Get
        Set(ByVal value As String)
            _CestaPreUlozenie = value
        End Set
    End Property

    ''' <summary>
    ''' Ulozeny format pre export, aktualne RTF alebo DOCX
    ''' </summary>
    Private _formatUlozenia As String = "RTF"
    Public Property FormatUlozenia As String
        Get
            Return _formatUlozenia
        End Get
        Set
            _formatUlozenia = Value
        End Set
    End Property

    Private _EmailPredmet As String = "Upomienka"
    Public Property EmailPredmet As String
        Get
            Return _EmailPredmet
        End Get
        Set
            _EmailPredmet = Value
        End Set
    End Property

    Private _TestEmailAdresa As String = String.Empty
    Public Property TestEmailAdresa As String
        Get
            Return _TestEmailAdresa
        End Get
        Set
            _TestEmailAdresa = Value
        End Set
    End Property

    Private _reportEmailAdresa As String = String.Empty
    Public Property ReportEmailAdresa As String
        Get
            Return _reportEmailAdresa
        End Get
        Set
            _reportEmailAdresa = Value
        End Set
    End Property

    ' r5c: held in a Using block by SaldoUpomienkyForm (014), as Cfg is; Uloz writes and closes the file, nothing to release.
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
