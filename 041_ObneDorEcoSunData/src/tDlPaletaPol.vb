' Stores one content line of a palette: which document item it holds and in what quantity. Number,
' description and unit are read live from the linked document item. Changes to the palette, item
' or quantity, and deletion of the line, mark the owning document through
' PaletySsccSluzba.OznacZmenu. Saving is blocked when PaletySsccSluzba.ChybaPolozky returns a
' message. The registered validator runs that same check while editing.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcosunRocna), NazovTabulky("Obsah palety", "Obsah paliet")>
Public Class tDlPaletaPol
    Inherits XpoEcoSunRocna
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDlPaletaPolValidator))
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' New content lines get their own Guid key. Loaded lines keep their stored one.
        Oid = Guid.NewGuid
    End Sub

    Private _paleta As tDlPaleta
    <Association("DlPaleta-Obsah"), Indexed(), NekopirovatAttribute, DXDisplayName(GetType(tDlPaletaPol), "EcoSunDataRes", "Paleta", "Paleta")>
    Public Property Paleta() As tDlPaleta
        Get
            Return _paleta
        End Get
        Set(value As tDlPaleta)
            SetPropertyValue(NameOf(Paleta), _paleta, value)
        End Set
    End Property

    Private _polozkaDokladu As tPolFS
    <Association("PolFS-PaletySSCC"), Indexed(), DXDisplayName(GetType(tDlPaletaPol), "EcoSunDataRes", "PolozkaDokladu", "Položka dokladu")>
    Public Property PolozkaDokladu() As tPolFS
        Get
            Return _polozkaDokladu
        End Get
        Set(value As tPolFS)
            SetPropertyValue(NameOf(PolozkaDokladu), _polozkaDokladu, value)
        End Set
    End Property

    Private _mnozstvo As Decimal
    <DXDisplayName(GetType(tDlPaletaPol), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
    Public Property Mnozstvo() As Decimal
        Get
            Return _mnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Mnozstvo), _mnozstvo, value)
        End Set
    End Property

    <NonPersistent(), DXDisplayName(GetType(tDlPaletaPol), "EcoSunDataRes", "Cislo", "Číslo")>
    Public ReadOnly Property Cislo() As String
        Get
            Dim cisloPolozky As String = PolozkaDokladu?.Cislo

            ' Uses the document item's own number when it is not blank. Otherwise it uses the
            ' catalog number of its stock card, and gives Nothing if that chain is incomplete.
            Return If(Not String.IsNullOrWhiteSpace(cisloPolozky),
                      cisloPolozky,
                      PolozkaDokladu?.SkladKarta?.Katalog?.Cislo
                     )
        End Get
    End Property

    <NonPersistent(), DXDisplayName(GetType(tDlPaletaPol), "EcoSunDataRes", "Nazov", "Popis")>
    Public ReadOnly Property Nazov() As String
        Get
            Return PolozkaDokladu?.Nazov
        End Get
    End Property

    <NonPersistent(), DXDisplayName(GetType(tDlPaletaPol), "EcoSunDataRes", "MJ", "MJ")>
    Public ReadOnly Property MJ() As String
        Get
            Return PolozkaDokladu?.SkladKarta?.Katalog?.MJ?.Kod
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return $"{Cislo} {Nazov}: {Mnozstvo} {MJ}"
        End Get
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' Not triggered while loading or saving, or when application logic is off.
        If Not IsLoading AndAlso Not IsSaving AndAlso Not AplikacnaLogikaVypnuta Then
            If {"Paleta", "PolozkaDokladu", "Mnozstvo"}.Contains(propertyName) Then
                PaletySsccSluzba.OznacZmenu(Paleta?.Doklad)

                ' Moving a line to another palette also marks the old palette's document, since
                ' both documents' palette contents changed.
                If propertyName = NameOf(Paleta) Then
                    PaletySsccSluzba.OznacZmenu(TryCast(oldValue, tDlPaleta)?.Doklad)
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        ' Skipped for deleted lines or when logic is off. Any message from ChybaPolozky throws, so
        ' the base OnSaving does not run.
        If Not AplikacnaLogikaVypnuta AndAlso Not IsDeleted Then
            Dim sprava As String = PaletySsccSluzba.ChybaPolozky(Me)

            If Not String.IsNullOrEmpty(sprava) Then
                Throw New ExceptionValidaciaCommit(sprava)
            End If
        End If

        MyBase.OnSaving()
    End Sub

    Protected Overrides Sub OnDeleting()
        ' The document is marked before the base deletion, while Paleta still points to the owning
        ' palette.
        PaletySsccSluzba.OznacZmenu(Paleta?.Doklad)
        MyBase.OnDeleting()
    End Sub
End Class
