' Checks tDokladTyp records through a set of rule objects that Init registers with this validator.
' Each rule casts the business object to tDokladTyp and resets its message and severity through
' NastavDefaultChybu. On failure it returns False, with Sprava explaining why. The rules cover the
' code and its match with TypPohybu, the presence of TypPohybu, the VAT supply defaults needed
' when VAT is computed and reported, the calculation method tied to code 202, a non-negative
' discount, and blocking deletion of preset records. Each rule reports against the property named
' in its constructor.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System

Public Class tDokladTypValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Base initialization runs before the rules are added, and every rule is registered with Me as
    ''' its owning validator. ValidaciaDeletNemenit derives from ValidaciaDelete, while the others
    ''' derive from ValidacnePravidlo.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        ' Validacie modulu DokladTyp
        ' - začiatok
        PridajPravidlo(New ValidaciaKod(), Me)
        PridajPravidlo(New ValidaciaTypPohybu(), Me)
        PridajPravidlo(New ValidaciaDphPlnenieNulova(), Me)
        PridajPravidlo(New ValidaciaDphPlnenieZakladnaZnizena(), Me)
        PridajPravidlo(New ValidaciaVypocetDph(), Me)
        PridajPravidlo(New ValidaciaDeletNemenit(), Me)
        PridajPravidlo(New ValidaciaSkontoPercento(), Me)
        PridajPravidlo(New ValidaciaCiselnyRad(), Me)
        PridajPravidlo(New ValidaciaDruhUctDokladuSkl(), Me)
        ' - koniec
    End Sub

    ''' <summary>
    ''' Blocks deletion of records flagged Nemenit; for every other record this delete rule passes.
    ''' </summary>
    Public Class ValidaciaDeletNemenit
        Inherits ValidaciaDelete

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Doklad = DirectCast(BussinessObjekt, tDokladTyp)

            If Doklad.Nemenit = True Then
                Sprava = "Tento záznam je prednastavený, nie je možné ho vymazať"
                TypChyby = ErrorType.Critical
                Return False
            End If

            Return True
        End Function

    End Class

    Public Class ValidaciaCiselnyRad
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.CiselnyRad) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "*Číselný rad DL* pre zberné daňové doklady nesmie byť nastavený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Sets the default message, then returns result, which is never changed from True.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zajebFaktura As tDokladTyp = DirectCast(BussinessObjekt, tDokladTyp)


            ' Both this early exit and the final return yield True.
            If zajebFaktura.MaZmeny = False Then Return True
            Return result
        End Function

    End Class

    Public Class ValidaciaDruhUctDokladuSkl
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.DruhUctDokladuSkl) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "*Druh účt.dokl.* skladových pohybov pre zberné daňové doklady nesmie byť nastavený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Same shape as ValidaciaCiselnyRad: result stays True, so both returns yield True.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zajebFaktura As tDokladTyp = DirectCast(BussinessObjekt, tDokladTyp)


            If zajebFaktura.MaZmeny = False Then Return True
            Return result
        End Function

    End Class


    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.Kod)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting at the start of each call keeps a message written by an earlier failure of
            ' this same rule instance, such as the TypPohybu text below, from carrying over into
            ' this run.
            NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zajebFaktura As tDokladTyp = DirectCast(BussinessObjekt, tDokladTyp)

            ' test1
            ' Test zadania kódu
            If String.IsNullOrEmpty(zajebFaktura.Kod) Then Return False

            'test2
            'Test zadania Típu pohybu
            If zajebFaktura.TypPohybu Is Nothing Then
                ' Overwrites the empty-code default message for this failure only.
                Sprava = "Typ pohybu nesmie byť prázdny"
                Return False
            End If

            'test3
            'Porovnanie skutočného kódu dokladu typu a kódu nastaveného v Poli typ pohybu

            If Left(zajebFaktura.Kod, 3) <> Left(zajebFaktura.TypPohybu.Kod.ToString, 3) Then
                ' Left takes at most three characters. A Kod of "215A" with TypPohybu.Kod 215
                ' compares "215" to "215" and passes. A Kod of "21" compares "21" to "215" and
                ' fails.
                Sprava = "Kód dokladu a typ pohybu sa musia zhodovať v prvých troch znakoch"
                Return False
            End If

            'test4
            'Kontrola zhodnosti

            If ValidaciaDuplicity(BussinessObjekt, My.Resources.Duplicitný_kód) = False Then
                ' A duplicate code fails only while this record is not marked Neplatny; a Neplatny
                ' record may share its code, and checking continues.
                If zajebFaktura.Neplatny = False Then
                    Return False
                End If
            End If


            ' Whether MaZmeny is True or False, the result here is True.
            If zajebFaktura.MaZmeny = False Then Return True
            Return result
        End Function

    End Class

    Public Class ValidaciaTypPohybu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.TypPohybu) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Druh_pohybu_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zajebFaktura As tDokladTyp = DirectCast(BussinessObjekt, tDokladTyp)

            ' Fails with the default resource message when TypPohybu is not set; ValidaciaKod
            ' checks the same field with its own text.
            If zajebFaktura.TypPohybu Is Nothing Then Return False

            Return True
        End Function

    End Class

    Public Class ValidaciaDphPlnenieNulova
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.DphPlnenieNulova) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Najčastejšie používané DPH plnenie pre nulovú sadzbu musí byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zajebFaktura As tDokladTyp = DirectCast(BussinessObjekt, tDokladTyp)


            ' The zero-rate supply is required only when DphVypocet is Zdola or Zhora and
            ' DphVykazovat is True. Any other calculation method, or VAT that is not reported,
            ' passes.
            If (zajebFaktura.DphVypocet = eDphVypocet.Zdola Or zajebFaktura.DphVypocet = eDphVypocet.Zhora) And zajebFaktura.DphVykazovat = True Then
                If zajebFaktura.DphPlnenieNulova Is Nothing Then Return False
            End If

            Return result
        End Function

    End Class

    Public Class ValidaciaDphPlnenieZakladnaZnizena
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.DphPlnenieZakladZnizen) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Najčastejšie používané DPH plnenie musí byť zadané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim result As Boolean = True
            Dim zajebFaktura As tDokladTyp = DirectCast(BussinessObjekt, tDokladTyp)

            ' A missing TypPohybu fails this rule with its own message. TypPohybu.Kod 215 to 218
            ' are exempt, so a record with code 216 passes even with DphPlnenieZakladZnizen empty.
            If Not zajebFaktura.TypPohybu Is Nothing Then
                If zajebFaktura.TypPohybu.Kod = 215 Or zajebFaktura.TypPohybu.Kod = 216 Or zajebFaktura.TypPohybu.Kod = 217 Or zajebFaktura.TypPohybu.Kod = 218 Then
                    Return True
                End If
            Else
                Return False
            End If

            ' Otherwise the same condition as the zero-rate rule applies: Zdola or Zhora with
            ' DphVykazovat True requires DphPlnenieZakladZnizen.
            If (zajebFaktura.DphVypocet = eDphVypocet.Zdola Or zajebFaktura.DphVypocet = eDphVypocet.Zhora) And zajebFaktura.DphVykazovat = True Then
                If zajebFaktura.DphPlnenieZakladZnizen Is Nothing Then Return False
            End If
            Return result
        End Function

    End Class

    Public Class ValidaciaVypocetDph
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.DphVypocet)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pre doklady, ktoré sa zapisujú do RP musí byť spôsob výpočtu 'Zhora'"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim FA = DirectCast(BussinessObjekt, tDokladTyp)

            ' Without TypPohybu this rule passes and leaves the missing value to the other rules.
            If FA.TypPohybu Is Nothing Then
                Return True
            End If

            ' The flags come from application-wide data reached through the object's unit of work.
            Dim SpolocneAppData = BussinessObjekt.Uow.AplikaciaData.SpolocneAppData

            ' The rule applies only when Jaldebex, Lanrevex and Benzol are all false. In every other
            ' case it passes.
            If Not (SpolocneAppData.Jaldebex = False AndAlso SpolocneAppData.Lanrevex = False) OrElse SpolocneAppData.Benzol Then Return True

            ' A record whose own TypPohybu.Kod is 202 must use Zhora, so code 202 with Zdola
            ' fails.
            If FA.TypPohybu.Kod = 202 And Not FA.DphVypocet = eDphVypocet.Zhora Then
                Return False
            End If

            ' The same requirement applies when the counterpart ProtiTypObjFa has TypPohybu.Kod
            ' 202. If ProtiTypObjFa is Nothing, ?. yields Nothing, the condition is not True, and
            ' the check passes.
            If FA.DphVypocet <> eDphVypocet.Zhora AndAlso FA.ProtiTypObjFa?.TypPohybu.Kod = 202 Then
                Return False
            End If
            Return True
        End Function

    End Class

    Public Class ValidaciaSkontoPercento
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tDokladTyp.SkontoPercento)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Skonto percento musí mať plusovú hodnotu."
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim FA = DirectCast(BussinessObjekt, tDokladTyp)

            ' SkontoPercento is converted to Double, and zero counts as valid: 0 passes and -0.5
            ' fails.
            Return CDbl(FA.SkontoPercento) >= 0.0
        End Function

    End Class


End Class
