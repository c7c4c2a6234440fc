' Defines the validation rules for a document that carries an OBJ flag, a PF flag or both, plus
' the rules that guard its deletion. Init runs the base rules first and then registers each nested
' rule against this validator. Each rule names the property it reports on, a message in Sprava and
' a severity in TypChyby. Validacia returns False after setting the message. Several rules reset
' their message through NastavDefaultChybu at the start of each run, because a failing branch
' overwrites it.
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tDokladOPFValidator
    Inherits tDokladValidator

    ''' <summary>
    ''' The type passed in goes unchanged to the base validator.
    ''' </summary>
    Public Sub New(lakytyp As System.Type)
        MyBase.New(lakytyp)
    End Sub

    ''' <summary>
    ''' Calling MyBase.Init first keeps the inherited rules in place ahead of the document-specific
    ''' ones added below.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaCisloPF, Me)
        PridajPravidlo(New ValidaciaCisloOBJ, Me)
        PridajPravidlo(New ValidaciaPF, Me)
        PridajPravidlo(New ValidaciaOBJ, Me)
        PridajPravidlo(New tDokladValidator.ValidaciaOrganizacia, Me)
        PridajPravidlo(New tDokladValidator.ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaHS, Me)
        PridajPravidlo(New ValidaciaDeleteDokladOP, Me)
        PridajPravidlo(New ValidaciaZalohaPercento(), Me)

    End Sub


    ''' <summary>
    ''' This rule sets its severity once in the constructor and has no default message, so every
    ''' failing branch writes its own Sprava.
    ''' </summary>
    Public Class ValidaciaDeleteDokladOP : Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_FS"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim dok As tDokladOPF = BussinessObjekt
            ' Guid.Empty means no lock. A lock held by the current user does not block deletion;
            ' only a lock by another user does.
            If dok.ZamknutyDoklad <> Guid.Empty AndAlso dok.ZamknutyDoklad <> dok.Uow.AplikaciaData.AktualnyUzivatel.Oid Then
                Sprava = "Doklad je uzamknutý iným používateľom, nie je možné zmazať doklad!"
                Return False
            End If

            ' Carried-over orders are protected only while the shared Rallevik setting is on.
            ' With it off, a carried-over document can be deleted.
            If dok.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik AndAlso dok.Preneseny Then
                Sprava = "Objednávku prenesenú do ďalšieho roka nie je možné odstrániť"
                Return False
            End If


            ' Only documents with the OBJ flag reach this check. Even then it applies only while
            ' the global setting is on.
            If dok.OBJ Then
                If dok.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZakazVymazatObjAkJeZNejVygenerovanyDL Then
                    ' Deletion is refused if any linked tDokladOPF2FS entry points to a document
                    ' whose DL flag is set. With no links, Any returns False and the delete goes
                    ' ahead.
                    If dok.DokladyFS.Cast(Of tDokladOPF2FS).Where(Function(d) d.DokladFS.DL).Any Then
                        Sprava = "Zákaz vymazať OBJ, ak je z nej vygenerovaný DL"
                        Return False
                    End If
                End If
            End If
            Return True
        End Function
    End Class


    ''' <summary>
    ''' Checks the PF flag against the user's access rights, existing payments and the requirement
    ''' that at least one flag is set.
    ''' </summary>
    Public Class ValidaciaPF : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "PF"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Predfaktúru nie je možné vypnúť, doklad už má úhrady"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim dok As tDokladOPF = BussinessObjekt
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The rule instance is reused, so the message and severity are reset here before any
            ' branch can overwrite them.
            NastavDefaultChybu()
            Dim dok As tDokladOPF = BussinessObjekt

            ' For tDokladODPFV with the right denied, a check is needed for a new record that has
            ' PF on, or for any change of PF. CBool of a missing old value gives False. So an
            ' existing record going from False to True fails, while one whose PF stays True
            ' passes.
            If TypeOf dok Is tDokladODPFV And dok.Uow.AplikaciaData.AktualnyUzivatel.Pristup("VystavitPredfakturu") = ePristup.Zakazany Then
                Dim potrebnaKontrola As Boolean = False
                If dok.NovyZaznam And dok.JePF Then
                    potrebnaKontrola = True
                Else
                    If dok.JePF <> CBool(dok.GetOldValue("PF", Nothing)) Then potrebnaKontrola = True
                End If

                If potrebnaKontrola Then
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Sprava = "Nemáte oprávnenie vystavovať pŕedfaktúry"
                    Return False
                End If
            End If

            ' Same logic as above for tDokladOVPFD, but it checks the PrijatPredfakturu right and
            ' gives its own message.
            If TypeOf dok Is tDokladOVPFD And dok.Uow.AplikaciaData.AktualnyUzivatel.Pristup("PrijatPredfakturu") = ePristup.Zakazany Then
                Dim potrebnaKontrola As Boolean = False
                If dok.NovyZaznam And dok.JePF Then
                    potrebnaKontrola = True
                Else
                    If dok.JePF <> CBool(dok.GetOldValue("PF", Nothing)) Then potrebnaKontrola = True
                End If

                If potrebnaKontrola Then
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Sprava = "Nemáte oprávnenie zapisovať predfaktúry došlé"
                    Return False
                End If
            End If

            ' PF cannot be turned off once the document's Saldo has at least one Uhrady entry. A
            ' document with no Saldo passes this check.
            If Not dok.JePF AndAlso dok.Saldo IsNot Nothing AndAlso dok.Saldo.Uhrady.Count > 0 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Sprava = "Predfaktúru nie je možné vypnúť, doklad už má úhrady"
                Return False
            End If
            ' ValidaciaOBJ repeats this check, so the same error is reported under both the PF and
            ' OBJ properties.
            If Not (dok.JeOBJ) And Not (dok.JePF) Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Sprava = "Doklad musí byť OBJ, PFA alebo oboje"
                Return False
            End If
            Return True
        End Function
    End Class


    Public Class ValidaciaOBJ : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "OBJ"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Objednávku nie je možné vypnúť, už je použitá v skladových dokladoch"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim dok As tDokladOPF = BussinessObjekt
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The default message is set here, but the only failing branch below replaces it.
            NastavDefaultChybu()
            Dim dok As tDokladOPF = BussinessObjekt
            If (Not (dok.JeOBJ) AndAlso dok.JePF) And dok.Uow.AplikaciaDataEcoSun.Nastavenia.Global.FenrevelModulySklad Then
            End If


            ' This fails when neither JeOBJ nor JePF is set.
            If Not dok.JeOBJ And Not dok.JePF Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Sprava = "Doklad musí byť OBJ, PFA alebo oboje"
                Return False
            End If
            Return True
        End Function
    End Class


    ''' <summary>
    ''' The PF number is checked only when PF is on, against the Typ's CiselnyRad2. When Typ is
    ''' Nothing, Nothing is passed as the number series.
    ''' </summary>
    Public Class ValidaciaCisloPF : Inherits ValidaciaCisloDokladu
        Public Sub New()
            PropertyName = "CisloPF"
            Sprava = My.Resources.Číslo_dokladu_musí_byť_zadané_
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim dok As tDokladOPF = BussinessObjekt
            If Not dok.PF Then Return True
            Return ValidaciaCisloNaCisRad(dok, PropertyName, dok.Typ?.CiselnyRad2)
        End Function
    End Class


    ''' <summary>
    ''' This mirrors ValidaciaCisloPF for the OBJ number, but uses the Typ's CiselnyRad instead of
    ''' CiselnyRad2.
    ''' </summary>
    Public Class ValidaciaCisloOBJ : Inherits ValidaciaCisloDokladu
        Public Sub New()
            PropertyName = "CisloOBJ"
            Sprava = My.Resources.Číslo_dokladu_musí_byť_zadané_
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim dok As tDokladOPF = BussinessObjekt
            If Not dok.OBJ Then Return True
            Return ValidaciaCisloNaCisRad(dok, PropertyName, dok.Typ?.CiselnyRad)
        End Function
    End Class


    ''' <summary>
    ''' The property name "HS!" is used exactly as written.
    ''' </summary>
    Private Class ValidaciaHS : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "HS!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Hospodárske stredisko musí byť vybrané"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim dok As tDokladOPF = BussinessObjekt

            ' HS is required only while the HSNaFakturacnychDokladoch setting is on. With it off,
            ' an empty HS passes.
            If dok.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaFakturacnychDokladoch AndAlso IsNothing(dok.HS) Then
                Return False
            End If

            Return True
        End Function
    End Class
    Private Class ValidaciaZalohaPercento : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "ZalohaPercento"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Percento zálohy môže byť v rozsahu 0 až 100"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim dok As tDokladOPF = BussinessObjekt

            ' A negative percentage always fails. Values above 100 fail only when
            ' PovolitNaObjdVyssiuZalohu is off. For example, -5 fails either way, 100 always
            ' passes, and 150 passes only with the setting on.
            If dok.ZalohaPercento < 0 Or (dok.ZalohaPercento > 100 AndAlso Not dok.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitNaObjdVyssiuZalohu) Then
                Return False
            End If

            Return True
        End Function
    End Class

End Class
