' Gives the ShopZasuvkaStav form its fiscal object, picks the drawer-state type from Uzavierka and
' the BCheckEditLenDnesne checkbox, and caches the loaded state until that type changes.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class ShopZasuvkaStav
    Inherits bXtraFormEcoSun

    Private ReadOnly Property Fiscal() As FiscalEcoSun
        Get
            ' CType throws if AplikaciaData is not an AplikaciaDataEcosun.
            Return (CType(AplikaciaData, AplikaciaDataEcosun)).SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    ''' <summary>
    ''' Funkcia vrati typ okna
    ''' </summary>
    Private ReadOnly Property TypStavuOkno() As FiscalEcoSun.ZasuvkaStav.eTyp
        Get
            ' A set Uzavierka overrides the checkbox, so the type is then ZaUzavierku.
            If Uzavierka Is Nothing Then
                If (BCheckEditLenDnesne.Checked = True) Then
                    Return FiscalEcoSun.ZasuvkaStav.eTyp.Dnesny
                Else
                    Return FiscalEcoSun.ZasuvkaStav.eTyp.Celkovy
                End If
            Else
                Return FiscalEcoSun.ZasuvkaStav.eTyp.ZaUzavierku
            End If

        End Get
    End Property

    ''' <summary>
    ''' funkcia vrati stav zasuvky
    ''' </summary>
    Private ReadOnly Property Stav() As FiscalEcoSun.ZasuvkaStav
        Get
            ' Reloads only when nothing is cached or the required type changed, so repeated reads
            ' reuse _Stav.
            If (_Stav Is Nothing OrElse _Stav.Typ <> TypStavuOkno) Then
                If Uzavierka Is Nothing Then
                    ' Passes True only for Celkovy: an unchecked checkbox passes True, a checked
                    ' one passes False.
                    _Stav = Fiscal.ZasuvkaVratStav(Uow, (TypStavuOkno = FiscalEcoSun.ZasuvkaStav.eTyp.Celkovy))
                Else
                    _Stav = Fiscal.ZasuvkaVratStav(Uzavierka)
                End If
            End If

            Return _Stav
        End Get
    End Property

End Class
End Namespace
