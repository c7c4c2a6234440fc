' Validator for tDruhPlatidla payment kinds. It registers four rules: one for the kind, one for
' the code, one for the name, and a delete guard. The kind rule allows only one record of the cash
' kind and one of the cent-rounding kind. For the card kind, it requires that this computer
' resolves to a fiscal register with a terminal number. The code and name rules reject Nothing,
' and the code rule also checks for duplicates.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tDruhPlatidlaValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDruh, Me)
        PridajPravidlo(New ValidaciaKod, Me)
        PridajPravidlo(New ValidaciaNazov, Me)
        ' The delete guard is registered alongside the field rules and is a subclass of
        ' ValidaciaDelete.
        PridajPravidlo(New ValidaciaDeletNemenit, Me)
    End Sub
    Public Class ValidaciaDeletNemenit : Inherits ValidaciaDelete

        Public Sub New()
            MyBase.New()
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim obj As tDruhPlatidla = CType(BussinessObjekt, tDruhPlatidla)
            ' Preset records, marked by Nemenit, cannot be deleted and get a Critical error.
            If obj.Nemenit Then
                Me.Sprava = "Tento záznam je prednastavený, nie je možné ho vymazať"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If
            Return True
        End Function
    End Class
    Public Class ValidaciaDruh : Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "DruhPlatidla"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh platidla nesmie byť prázdny"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim kontrola As Boolean = True
            Dim obj As tDruhPlatidla = CType(BussinessObjekt, tDruhPlatidla)
            NastavDefaultChybu()
            ' Unchanged records skip every kind check, including the fiscal register lookup.
            If obj.MaZmeny = False Then Return True

            ' The three checks are separate If blocks, but a record has only one kind, so at most
            ' one of them applies. Any other kind keeps kontrola True.
            If obj.DruhPlatidla = eDruhPlatidla.Hotovost Then
                kontrola = ValidaciaDuplicity(BussinessObjekt, "Duplicitný druh HOTOVOSŤ")
            End If
            If obj.DruhPlatidla = eDruhPlatidla.CentoveVyrovnanie Then
                kontrola = ValidaciaDuplicity(BussinessObjekt, "Duplicitný druh CENTOVÉ VYROVNANIE")
            End If
            If obj.DruhPlatidla = eDruhPlatidla.PlatobnaKarta Then
                Dim terminal As tFiskalPokladna
                ' The register is looked up through the record's application data for the current
                ' computer. A Nothing result means none is defined, and the rule fails with the
                ' message below.
                terminal = FiscalEcoSun.VratAktualnaFiskalPokladna(obj.AplikaciaDataEcoSun)
                If terminal Is Nothing Then
                    Sprava = "Pre tento počítač nie je správne definovaná fiškálna pokladňa"
                    kontrola = False
                Else
                    ' When a register exists but has an empty terminal number, the message tells
                    ' the user where to fill it in and to restart the application.
                    If terminal.TerminalCislo.IsEmpty Then
                        Sprava = "V číselníkoch, vo fiškálnej pokladni nie je zadané číslo platobného terminálu. " & vbCrLf &
                          "Modul SHOP -> V ľavom menu ""Číselníky"" -> Fiškálne pokladne -> Vyplniť kolónku číslo terminálu (zvyčajne ""1"")" & vbCrLf &
                          "Následne reštartujte Ecosun."
                        kontrola = False
                    End If
                End If
            End If
            Return kontrola
        End Function
    End Class
    Public Class ValidaciaKod : Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "Kod"
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Sprava = "Kód platidla nesmie byť prázdny"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim kontrola As Boolean = True
            Dim obj As tDruhPlatidla
            obj = CType(BussinessObjekt, tDruhPlatidla)
            NastavDefaultChybu()
            ' Only Nothing fails here, with the default message. An empty string still goes on to
            ' the duplicate check. Unlike the kind rule, this check also runs for unchanged
            ' records.
            If obj.Kod Is Nothing Then Return False
            kontrola = ValidaciaDuplicity(BussinessObjekt, "Duplicitný kód")
            Return kontrola
        End Function
    End Class
    Public Class ValidaciaNazov : Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "Nazov"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Názov musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim kontrola As Boolean = True
            Dim obj As tDruhPlatidla = CType(BussinessObjekt, tDruhPlatidla)
            NastavDefaultChybu()
            ' Only a Nothing name fails, so an empty string is accepted.
            If obj.Nazov Is Nothing Then Return False


            Return True
        End Function
    End Class
End Class
