' Keeps a remembered text value for one control and stores it either in a dictionary shared by a
' whole panel or in the control's own XML file. ControlsHodnoty decides which: if FormHodnoty is
' set, values go into that FormHodnotyXml; otherwise a lazily created ControlsHodnota is pointed
' at a per-control path. FormHodnotyXml fills its dictionary through Nacitaj, which also sets
' MamZoznamOK, and writes it through Uloz. Reading uses the dictionary only after a successful
' Nacitaj. When nothing was stored, the value is derived from the control's current EditValue.
Imports ObneDor.Fw.Base

Public Class ControlsHodnoty

    Public FormHodnoty As FormHodnotyXml

    ''' <summary>
    ''' Created on first use, so a control that only goes through FormHodnoty never allocates its
    ''' own storage object.
    ''' </summary>
    Private ReadOnly Property Ukladac As ControlsHodnota

        Get
            If _Ukladac Is Nothing Then
                _Ukladac = New ControlsHodnota
            End If
            Return _Ukladac
        End Get
    End Property
    ''' <summary>
    ''' Set to True at the end of every HodnotaNacitaj call. It is never reset here.
    ''' </summary>
    Public UzNacitane As Boolean
    Private ReadOnly Prvok As Control
    Private _Ukladac As ControlsHodnota
    Private _hodnota As String

    Public Property Hodnota As String
        Get
            Return _hodnota
        End Get
        Set(ByVal value As String)
            _hodnota = value
        End Set
    End Property

    Private _Cesta As String = ""
    Private Function Cesta() As String
        If String.IsNullOrEmpty(_Cesta) Then
            ' The path is computed once and cached, so the control must already sit on a bXtraForm
            ' when this first runs. Placeholder {1} is the user id and {0} is the control name, so
            ' control "txtMeno" and user 5 give "hodnoty_5\txtMeno.xml" under LayNew.Cesta.
            _Cesta = IO.Path.Combine(CType(Prvok.FindForm, bXtraForm).LayNew.Cesta, String.Format("hodnoty_{1}\{0}.xml", Prvok.Name, Data.AplikaciaData.IDAktUzivatel))
        End If
        Return _Cesta
    End Function

    Sub New(ByVal PrvokRodic As Control)
        Prvok = PrvokRodic
    End Sub

    ''' <summary>
    ''' A Nothing value leaves Hodnota and storage untouched. Enums are stored as their integer, so
    ''' a value of 2 is saved as "2".
    ''' </summary>
    Public Sub HodnotaUloz(ByVal EditValue As Object)
        If EditValue Is Nothing Then
            Exit Sub
        End If
        If EditValue.GetType.IsEnum Then
            Hodnota = CInt(EditValue).ToString
        Else
            Hodnota = EditValue.ToString
        End If
        If Not FormHodnoty Is Nothing Then
            ' DajDozoznamu keeps the first value per name, so a repeated save for the same control
            ' has no effect until VycistiZoznam.
            FormHodnoty.DajDozoznamu(Prvok.Name, Hodnota)
        Else
            Ukladac.Subor = Cesta()
            Ukladac.Hodnota = Hodnota
            Ukladac.Uloz()
        End If
    End Sub

    ''' <summary>
    ''' Hodnota ends up Nothing when the name is missing from the dictionary or the file gave no
    ''' value. Only then is the text derived from EditValue. That derived text is returned but not
    ''' written anywhere.
    ''' </summary>
    Public Function HodnotaNacitaj(ByVal EditValue As Object) As String
        If Not FormHodnoty Is Nothing _
            AndAlso FormHodnoty.MamZoznamOK Then
            Hodnota = FormHodnoty.DajZoZoznamu(Prvok.Name)
        Else
            Ukladac.Subor = Cesta()
            Ukladac.Nacitaj()
            Hodnota = Ukladac.Hodnota
        End If
        If Hodnota Is Nothing Then
            If EditValue Is Nothing Then
                Return Nothing
            End If
            If IsDBNull(EditValue) Then
                Return Nothing
            End If
            If EditValue.GetType.IsEnum Then
                Hodnota = CInt(EditValue).ToString
            Else
                If TypeOf EditValue Is Data.XPObjectObneDor Then
                    Hodnota = CType(EditValue, Data.XPObjectObneDor).Oid.ToString
                Else
                    If TypeOf EditValue Is Date Then
                        ' Dates use the invariant culture, so the stored text does not change with
                        ' the user's regional settings.
                        Hodnota = Convert.ToString(EditValue, Globalization.CultureInfo.InvariantCulture)
                    Else
                        Hodnota = EditValue.ToString
                    End If
                End If
            End If
        End If
        UzNacitane = True
        Return Hodnota
    End Function

End Class

Public Class FormHodnotyXml
    Implements IDisposable

    ''' <summary>
    ''' Becomes True only after Nacitaj succeeds. Until then, readers fall back to per-control
    ''' files.
    ''' </summary>
    Public MamZoznamOK As Boolean = False
    Private PrvokyZoznam As Dictionary(Of String, String)
    Private oform As IZapamatanieHodnoty
    Private NazovPanelu As String
    Private RozlisovaciNazovpreHodnoty As String = ""
    Private _Cesta As String = ""
    Private Function Cesta() As String
        If String.IsNullOrEmpty(_Cesta) Then
            _Cesta = IO.Path.Combine(oform.CestaMemoXml, String.Format("hodnoty_{1}\{0}.xml", NazovPanelu, Data.AplikaciaData.IDAktUzivatel))
        End If
        Return _Cesta
    End Function

    ''' <summary>
    ''' If no panel name is given, the form's NameObject is used. A non-empty distinguishing name is
    ''' appended, so panel "Faktury" with "A" becomes "Faktury_A". This keeps separate value sets
    ''' for the same panel.
    ''' </summary>
    Public Sub New(ByVal lform As IZapamatanieHodnoty, ByVal lNazovPanelu As String)
        oform = lform
        If Not String.IsNullOrEmpty(lNazovPanelu) Then
            NazovPanelu = lNazovPanelu
        Else
            NazovPanelu = oform.NameObject
        End If
        If Not oform Is Nothing Then
            If Not String.IsNullOrEmpty(oform.RozlisovaciNazovpreHodnoty) Then
                RozlisovaciNazovpreHodnoty = oform.RozlisovaciNazovpreHodnoty
                NazovPanelu &= "_" & RozlisovaciNazovpreHodnoty
            End If
        End If
        PrvokyZoznam = New Dictionary(Of String, String)
    End Sub

    Public Sub DajDozoznamu(ByVal lnazovPrvku As String, ByVal lhodnota As String)
        If Not String.IsNullOrEmpty(lnazovPrvku) Then
            If Not PrvokyZoznam.ContainsKey(lnazovPrvku) Then
                PrvokyZoznam.Add(lnazovPrvku, lhodnota)
            End If
        End If
    End Sub

    Public Sub Uloz()
        If oform Is Nothing Then Exit Sub
        Dim nast As New Nastavenia
        nast.Subor = Cesta()
        nast.Uloz(PrvokyZoznam)
    End Sub

    Public Sub VycistiZoznam()
        If Not PrvokyZoznam Is Nothing Then
            PrvokyZoznam.Clear()
        End If
    End Sub

    Private disposedValue As Boolean ' Zistiť nadbytočné volania

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

            ' After disposal the dictionary is Nothing, so DajDozoznamu, DajZoZoznamu, Uloz and
            ' Nacitaj must not be called afterwards.
            If Not PrvokyZoznam Is Nothing Then
                PrvokyZoznam.Clear()
                PrvokyZoznam = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Neměňte tento kód. Umiestnite kód uvoľňujúci prostriedky do metódy Dispose(disposing As Boolean).
        Dispose(True)
    End Sub

    Public Sub Nacitaj()
        ' The flag is cleared first, so a missing form or a failed load leaves readers on the
        ' per-control fallback.
        MamZoznamOK = False
        If oform Is Nothing Then Exit Sub
        Dim nast As New Nastavenia
        nast.Subor = Cesta()
        MamZoznamOK = nast.Nacitaj(PrvokyZoznam)
    End Sub

    ''' <summary>
    ''' Returns Nothing for an empty name or a missing key. HodnotaNacitaj treats that as the signal
    ''' to fall back to EditValue.
    ''' </summary>
    Friend Function DajZoZoznamu(ByVal lnazovPrvku As String) As String
        Dim lhodnota As String = Nothing
        If Not String.IsNullOrEmpty(lnazovPrvku) Then
            If PrvokyZoznam.ContainsKey(lnazovPrvku) Then
                lhodnota = PrvokyZoznam.Item(lnazovPrvku)
            End If
        End If
        Return lhodnota
    End Function

End Class

Public Class ControlsHodnota
    Inherits Nastavenia

    Private _hodnota As String
    ''' <summary>
    ''' Aktuálny - živá hodnota objektu, ktorá nie je uložená v súbore XML, ale stále je v pamäti.
    ''' </summary>
    Public Property Hodnota As String
        Get
            Return _hodnota
        End Get
        Set(ByVal value As String)
            _hodnota = value
        End Set
    End Property
End Class
