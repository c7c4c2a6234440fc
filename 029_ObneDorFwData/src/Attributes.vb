Imports ObneDor.Fw.Base

''' <summary>
''' Atribut, ktory auto zalozi Opravnenie pre dany stlpec'
''' POZOR pri tomto ide o Json, takze aj mena sa pisu nahracovane maloim pismom
''' </summary>
<AttributeUsage(AttributeTargets.Property, AllowMultiple:=True)>
Public Class OpravnenieStlpcaAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' AllowMultiple lets one property carry several permissions, one per attribute instance.
    ''' </summary>
    Public Opravnenie As String
    Public Sub New(lOpravnenie As String)
        Opravnenie = lOpravnenie
    End Sub
End Class

''' <summary>
''' Vytahovat udaje z tabulky podla tohto typu - napr. SYSUZ da Tabulku default uzivatelov
''' </summary>
<AttributeUsage(AttributeTargets.Field Or AttributeTargets.Property)>
Public Class ServerCollectionTypAttribute
    Inherits System.Attribute
    Public Typ As Type
    Public Sub New(lTyp As Type)
        Typ = lTyp
    End Sub
End Class

<AttributeUsage(AttributeTargets.Field Or AttributeTargets.Property)>
Public Class FormatFieldAttribute
    Inherits System.Attribute
    Public FormatFieldName As eFormatField
    Public Sub New(lFormatField As eFormatField)
        FormatFieldName = lFormatField
    End Sub
End Class

''' <summary>
''' Pre rtf, ktore nemoze zmenit
''' </summary>
<AttributeUsage(AttributeTargets.Property)>
Public Class RtfObsahAttribute
    Inherits System.Attribute
    Public RtfObsah As Boolean = False
    ''' <summary>
    ''' The constructor always sets True, so having the attribute means the value is True.
    ''' </summary>
    Public Sub New()
        RtfObsah = True
    End Sub
End Class

<AttributeUsage(AttributeTargets.Class)>
Public Class ZachovatPriCisteniAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' The constructor always overwrites this default, so the value always comes from the
    ''' argument.
    ''' </summary>
    Public Zachovat As eZachovat = eZachovat.Nie
    Public Sub New(lZachovat As eZachovat)
        Zachovat = lZachovat
    End Sub
End Class
<AttributeUsage(AttributeTargets.Class)>
Public Class TypTabulkyAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' The numeric values are fixed, so code that compares them as numbers keeps working.
    ''' </summary>
    Public JetoCiselnik As Ciselnik = Ciselnik.AnoJe
    Public Enum Ciselnik
        AnoJe = 1
        NieJe = 0
        ' Names other files of the program use for these members.
        Ano = AnoJe
    End Enum
    Public Sub New(lJeCiselnik As Ciselnik)
        JetoCiselnik = lJeCiselnik
    End Sub
End Class
<AttributeUsage(AttributeTargets.Class)>
Public Class VXOznacAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' The constructor always overwrites this default, and Ziadne is -1, not 0.
    ''' </summary>
    Public VXkovy As TypOznacovaniaVX = TypOznacovaniaVX.X
    Public Enum TypOznacovaniaVX
        Ziadne = -1
        X = 0
        VX = 1
        ' Names other files of the program use for these members.
        Ziadny = Ziadne
        Nerobi = Ziadne
        LenX = X
        Vymena = VX
        KazdyMaVlastne = 2
    End Enum
    Public Sub New(VXkovyTabulka As TypOznacovaniaVX)
        VXkovy = VXkovyTabulka
    End Sub
End Class
''' <summary>
''' Definuje, pre ktore aplikacia je atribut.
''' </summary>
<AttributeUsage(AttributeTargets.Class, AllowMultiple:=True)>
Public Class AplikaciaAttribute
    Inherits System.Attribute
    ''' <summary>
    ''' AllowMultiple lets one class be declared for several applications.
    ''' </summary>
    Public Typ As eAplikaciaTyp
    Public Sub New(Optional TypAplikacie As eAplikaciaTyp = eAplikaciaTyp.All)
        Typ = TypAplikacie
    End Sub
End Class
<AttributeUsage(AttributeTargets.Property)>
Public Class BandAttribute
    Inherits System.Attribute
    Public Nazov As String
    Public Id As String
    ''' <summary>
    ''' Without an id, Id holds an empty string, not Nothing.
    ''' </summary>
    Public Sub New(NazovBandu As String, Optional IdBandu As String = "")
        Nazov = NazovBandu
        Id = IdBandu
    End Sub
    Public Shared Function GetLocalizedBandAttribute(NazovBandu As String) As String
        ' Spaces become underscores before the punctuation is removed, so "Zoznam - polozky:
        ' A+B" gives the key "Zoznam__polozky_AB", with two underscores where " - " stood.
        Dim pom As String = NazovBandu.Replace(" ", "_")
        pom = pom.Replace("-", String.Empty).Replace(":", String.Empty).Replace("+", String.Empty).Replace(",", String.Empty)
        Dim x As String = ml_string1(pom)
        ' If the lookup returns Nothing, the original band name is returned unchanged, not the
        ' derived key.
        If IsNothing(x) Then
            x = NazovBandu
        End If
        Return x
    End Function
End Class

''' <summary>
''' V tomto attributte sa deklaruje EditPage, ktora je svojimi vzormi podobna na CRUD
''' EDITOR pre objednavku: Objednavky.Presenter.vb a Objednavky.aspx
''' EDITOR pre FAKTURU prijatu interne cez MainForm: Faktura.Presenter.vb
''' EDITOR pre FAKTURU prijatu cez CRUD: FAPR.Presenter.vb a FAPR.aspx
''' 
''' Tutok sa zadava CELA CESTA k prislusnemu *.aspx suboru
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public Class AspEditPageAttribute
    Inherits System.Attribute
    Public EditPage As String
    Public Sub New(lEditPage As String)
        EditPage = lEditPage
    End Sub
End Class

''' <summary>
''' This is a marker with no data, so only its presence counts. Without the Attribute suffix it
''' is written in full as VisibleForReport.
''' </summary>
<AttributeUsage(AttributeTargets.All)>
Public Class VisibleForReport
    Inherits Attribute
End Class

<AttributeUsage(AttributeTargets.Property)>
Public Class PropertySaPouzivaAttribute
    Inherits System.Attribute
    Public PouzivaSa As ePropertySaPouziva = ePropertySaPouziva.Neurcene
    Public Sub New(lPouzivaSa As ePropertySaPouziva)
        PouzivaSa = lPouzivaSa
    End Sub
End Class
