' Defines the stock card subclass of tKarta stored in the parent table, with read-only values
' derived from Katalog, NajlepsiaCena and ParametrePreCeny, plus two persisted fields. Saving and
' mailing work as a pair. OnSaving, when the store has a mail address and the global setting
' allows it, records in OldDispStav the available stock computed from the values before the edit.
' OnSaved then compares that snapshot with the new DisponibilnyStav and, when stock rises from
' below zero, merges the configured template for this card and mails it to the addresses.
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data

''' <summary>
''' skladova karta pre tovaroveho typu
''' </summary>
<MapInheritance(MapInheritanceType.ParentTable), NazovTabulky("Skladová karta", "Skladové karty"), VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.Export_aj_Import), AplikaciaAttribute(eAplikaciaTyp.Sargon), KeyPropertyForImport("Katalog.Cislo", "Sklad.Cislo")>
Public Class tKartaSkladova
    Inherits tKarta

    ' ParadoxDevExpres2 alebo XtraReports definuje
    <NonPersistent()> Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tKartaSkladovaValidator))
    End Sub

    <ShowInGrid(InGrid.Nikdy), FormatField(eFormatField.Mena4), System.ComponentModel.DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "StavSkladuKDatumuEur", "Stav k dátumu v EUR"), OpravnenieStlpca("VidietMarzuANDVidietPredajneCeny")>
    Public ReadOnly Property StavSkladuKDatumuEur As Decimal
        Get
            ' Stock at the date times Katalog.CenaPriem, or 0 with no Katalog; for example, 10
            ' units at a price of 2.5 give 25.
            Return StavKDatumu * If(Katalog IsNot Nothing, Katalog.CenaPriem, 0D)
        End Get
    End Property

    ''' <summary>
    ''' Odberateľská zľava bez tovarovej
    ''' </summary>
    <NonPersistent, ShowInGrid(InGrid.Nikdy), System.ComponentModel.DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "OdberatelskaZlava", "Odberateľská zľava")>
    Public ReadOnly Property OdberatelskaZlava As Decimal
        Get
            ' Without ParametrePreCeny this discount, like the one below, reads as 0.
            If ParametrePreCeny IsNot Nothing Then
                Return ParametrePreCeny.OdberatelskaZlava
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Vypocitaná tovarovo odberateľská zľava
    ''' </summary>
    <NonPersistent, ShowInGrid(InGrid.Nikdy), System.ComponentModel.DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "TovarovoOdberatelskaZlava", "Tovarovo odberateľská zľava")>
    Public ReadOnly Property TovarovoOdberatelskaZlava As Decimal
        Get
            If ParametrePreCeny IsNot Nothing Then
                Return ParametrePreCeny.DajTovarovoOdberatelskaZlava(Me)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' vypocita vysledne ceny po pouziti oboch zliav
    ''' </summary>
    <NonPersistent, ShowInGrid(InGrid.Nikdy), FormatField(eFormatField.Mena2), System.ComponentModel.DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "VyslednaCenaPoZlavach", "Výsledná cena po uplatnení oboch zliav")>
    Public ReadOnly Property VyslednaCenaPoZlavach As Decimal
        Get
            Dim pcena As Decimal = Me.NajlepsiaCena
            Dim Cena As Decimal
            ' A zero NajlepsiaCena yields 0 without calling DajVyslednaCenaPoZlavach, and a
            ' missing ParametrePreCeny also yields 0.
            If pcena <> 0 Then
                Cena = If(ParametrePreCeny IsNot Nothing, ParametrePreCeny.DajVyslednaCenaPoZlavach(Me, pcena), 0)
            Else
                Cena = 0
            End If
            Return Cena
        End Get
    End Property


    Private _naCpKalkulovatAkoSadu As Boolean
    <ShowInGrid(InGrid.Nikdy), System.ComponentModel.DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "NaCpKalkulovatAkoSadu", "Na CP kalkulovať ako sadu")>
    Public Property NaCpKalkulovatAkoSadu As Boolean
        Get
            Return _naCpKalkulovatAkoSadu
        End Get
        Set(value As Boolean)
            SetPropertyValue("NaCpKalkulovatAkoSadu", _naCpKalkulovatAkoSadu, value)
        End Set
    End Property

    Private _zmatok As tKartaSkladova
    <System.ComponentModel.DXDisplayName(GetType(tKartaSkladova), "EcoSunDataRes", "Zmatok", "Zmätok")>
    Public Property Zmatok As tKartaSkladova
        Get
            Return _zmatok
        End Get
        Set(value As tKartaSkladova)
            SetPropertyValue("Zmatok", _zmatok, value)
        End Set
    End Property


    Protected Overrides Sub OnSaving()
        ' Deleted cards also skip the card logic and the stock snapshot and go straight to the
        ' base save.
        If MyBase.AplikacnaLogikaVypnuta Or MyBase.IsDeleted Then
            MyBase.OnSaving()
            Return
        End If

        If Me.Typ = eTypKarty.Tovar Then
            Me.Typ = eTypKarty.Tovar
        End If
        MyBase.OnSaving()
        ' The snapshot is taken after MyBase.OnSaving, and only when the store has an address, the
        ' global notification setting is on and NekontrolovatDispMail is False. Otherwise
        ' OldDispStav keeps whatever it last held.
        If Not String.IsNullOrEmpty(Me.Sklad.NotifikaciaMail) AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NotifikaciaSkladovaKarta AndAlso NekontrolovatDispMail = False Then
            ' GetOldValue supplies the values before the current edit: Stav12 minus VydajDenny,
            ' less Rezervovane when that is not negative. Example: Stav12 5, VydajDenny 8 and
            ' Rezervovane 2 give -5; with Rezervovane -1 the result stays -3.
            Dim HystorySklStav As Decimal = CType(GetOldValue(NameOf(Stav12)), Decimal) - CType(GetOldValue(NameOf(VydajDenny)), Decimal)
            Dim Rezervovane As Decimal = CType(GetOldValue(NameOf(Rezervovane)), Decimal)
            If Rezervovane < 0 Then
                Me.OldDispStav = HystorySklStav
            Else
                Me.OldDispStav = HystorySklStav - Rezervovane
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stays 0 until OnSaving takes a snapshot, and 0 never passes the below-zero test in OnSaved.
    ''' </summary>
    Private OldDispStav As Decimal = 0
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' Mail goes out only when the earlier available stock was negative and the new
        ' DisponibilnyStav is higher. For example, -5 before and 3 after sends mail, while -5 to
        ' -6 sends nothing.
        If Me.OldDispStav < 0 And Me.DisponibilnyStav > Me.OldDispStav Then
            ZistiPovodnyDispStav()
        End If
    End Sub

    Private Sub ZistiPovodnyDispStav()
        ' With no Sklad or no address, the null-propagating check yields Nothing and the whole
        ' mail step is skipped.
        If Not Me.Sklad?.NotifikaciaMail?.IsEmpty Then
            Try
                Dim coll As New XPCollectionSun(Me.Uow, Me.GetType, False)
                Dim predmet As String = ""
                Dim text As String = ""
                ' Addresses are separated by semicolons, so a setting with two addresses gives a
                ' list of two.
                Dim MailList As New List(Of String)(Me.Sklad.NotifikaciaMail.Split(CChar(";")))
                If MailList.Count > 0 Then
                    ' The merge receives a collection holding just this card.
                    coll.Add(Me)
                    If coll.Count > 0 Then
                        If Not AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis?.SablonaNotifikacie Is Nothing Then
                            If Not String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SablonaNotifikacie.CestaNazovSuboru) Then
                                MailyMerge.DajTeloAPredmetSablony(AplikaciaDataEcoSun, coll, text, predmet, AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SablonaNotifikacie.CestaNazovSuboru, AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SablonaNotifikacie.CestaNazovSuboru, True, "Mail", True)
                            End If
                        End If
                    End If
                    ' The <<OldDispStav>> placeholder in the merged body is replaced with the
                    ' snapshot value.
                    text = text.Replace("<<OldDispStav>>", OldDispStav.ToString())
                    ' Both texts start empty, so when no template path is configured nothing is
                    ' sent. The RTF body is converted to HTML before sending.
                    If Not String.IsNullOrEmpty(predmet) AndAlso Not String.IsNullOrEmpty(text) Then
                        MailyEcoSun.Posli(MailList.ToArray, String.Empty, String.Empty, predmet, Retazce.Rtf2Html(text), eMailyFormatTela.HTML, eMailySposobOdoslania.Rychle, New System.IO.FileInfo() {})
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
