' Two line-item actions ask for a value in an input box and reprice the line. Both take the
' quantity from Prijem, or from Vydaj when Prijem is zero, and refuse a zero quantity. The price
' field is chosen by VAT mode (Zhora means the VAT-inclusive price) and by the foreign-currency
' flag (the Cm fields). Rounding is switched off while the price is set, then restored.
Imports System.Runtime.CompilerServices
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Friend Module tPolExtensions

    ''' <summary>
    ''' Asks for a line total and sets the unit price to total divided by quantity. The document
    ''' must be a tDokladFenrevelShop, or the casts throw.
    ''' </summary>
    <Extension()>
    Public Sub ZadatCelkovuSumu(pol As tPol)
        Dim mnozstvo As Decimal = If(pol.Prijem = 0, pol.Vydaj, pol.Prijem)

        If mnozstvo = 0 Then
            Info.Zakaz("Nie je zadané množstvo")
            Return
        End If


        Dim edit As New bCalcEdit
        edit.Properties.Mask.UseMaskAsDisplayFormat = True
        Dim xs As XtraInputBoxArgs = New XtraInputBoxArgs With {
                                        .Caption = "Výpočet jednotkovej ceny",
                                        .Prompt = "Zadajte sumu za riadok",
                                        .DefaultButtonIndex = 0,
                                        .Editor = edit,
                 .DefaultResponse = If(CType(pol.DokladFenrevel, tDokladFenrevelShop).ZadavatVCudzejMene, pol.CelkomBezDphZah, pol.CelkomBezDph)
                                    }
        ' Zero, or an empty response that CDec turns into 0, leaves the line unchanged.
        Dim ret As Decimal = CDec(XtraInputBox.Show(xs))
        If ret = 0 Then Return
        Dim save = pol.Nezaokruhlovat
        ' Rounding is off so the exact quotient is stored. A total of 100 over quantity 3 gives
        ' 33.3333… rather than a rounded price.
        pol.Nezaokruhlovat = True
        Dim cena As Decimal = ret / mnozstvo
        If pol.DokladFenrevel.DphVypocet = eDphVypocet.Zhora Then
            If CType(pol.DokladFenrevel, tDokladFenrevelShop).ZadavatVCudzejMene Then
                pol.CmCenaDph = cena
            Else
                pol.CenaDph = cena
            End If
        Else
            If CType(pol.DokladFenrevel, tDokladFenrevelShop).ZadavatVCudzejMene Then
                pol.CmCenaBezDph = cena
            Else
                pol.CenaBezDph = cena
            End If
        End If
        pol.Nezaokruhlovat = save
    End Sub

    ''' <summary>
    ''' Multiplies the current unit price by (100 + markup) / 100. For example, 80 with a 25 %
    ''' markup becomes 100. The document must be a tDokladFenrevelShop.
    ''' </summary>
    <Extension()>
    Public Sub ZadatPrirazku(pol As tPol)
        Dim mnozstvo As Decimal = If(pol.Prijem = 0, pol.Vydaj, pol.Prijem)

        If mnozstvo = 0 Then
            Info.Zakaz("Nie je zadané množstvo")
            Return
        End If

        Dim edit As New bCalcEdit
        edit.Properties.Mask.UseMaskAsDisplayFormat = True
        Dim xs As XtraInputBoxArgs = New XtraInputBoxArgs With {
                                        .Caption = "Výpočet prirážky",
                                        .Prompt = "Zadajte prirážku v %",
                                        .DefaultButtonIndex = 0,
                                        .Editor = edit,
                                        .DefaultResponse = 0
                                    }
        Dim ret As Decimal = CDec(XtraInputBox.Show(xs))
        ' Any value above -1 is accepted. A value of 0 keeps the price, and -0.5 lowers it by half
        ' a percent (factor 0.995). A value of -1 or less is rejected with a message.
        If ret > -1 Then
            Dim save = pol.Nezaokruhlovat
            pol.Nezaokruhlovat = True
            ' Only the one price field that matches the VAT mode and currency flag is scaled.
            If pol.DokladFenrevel.DphVypocet = eDphVypocet.Zhora Then
                If CType(pol.DokladFenrevel, tDokladFenrevelShop).ZadavatVCudzejMene Then
                    pol.CmCenaDph = pol.CmCenaDph * ((100 + ret) / 100)
                Else
                    pol.CenaDph = pol.CenaDph * ((100 + ret) / 100)
                End If
            Else

                If CType(pol.DokladFenrevel, tDokladFenrevelShop).ZadavatVCudzejMene Then
                    pol.CmCenaBezDph = pol.CmCenaBezDph * ((100 + ret) / 100)
                Else
                    pol.CenaBezDph = pol.CenaBezDph * ((100 + ret) / 100)
                End If
            End If
            pol.Nezaokruhlovat = save
        Else
            Info.Zakaz("Prirážka nesmie byť menšia ako nula.")
        End If

    End Sub

End Module
End Namespace
