''' <summary>
''' Validácie pre Paradox doklady
''' </summary>
Public Class tDokladVEValidator
    Inherits tDokladPEVEValidator

    ''' <summary>
    ''' Hands the validated type to the base validator; the rules of this class are registered later
    ''' in Init, not here.
    ''' </summary>
    Public Sub New(ByVal lakytyp As Type)
        MyBase.New(lakytyp)

    End Sub


    Public Class ValidaciaFakturacnaAdresa
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            PropertyName = "FakturacnaAdresa!"
            Sprava = "Fakturačná adresa (sídlo firmy) by mala byť zadaná. Skontrolujte si fakturačnú adresu na obch.partnerovi."
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        ''' <summary>
        ''' Casts to the base document type tDokladPEVE, so the rule reads only members shared with
        ''' that type.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim o As tDokladPEVE = CType(BussinessObjekt, tDokladPEVE)
            ' The rule fails only when an organization and a type are set but no billing address
            ' is, and the movement code is neither 203 nor 204; any other combination passes.
            If Not o.Organizacia Is Nothing And o.FakturacnaAdresa Is Nothing And Not o.Typ Is Nothing Then
                If o.Typ.TypPohybu.Kod = 203 Or o.Typ.TypPohybu.Kod = 204 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        End Function
    End Class


    Public Class ValidaciaDesiatka
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            PropertyName = "Typ"
            Sprava = "Doklad nie je možné meniť, bloček je už uzatvorený!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' UPOZORNENIE: oprava Obecného rizika, ak na doklad pride 10tka, nastavy sa mu typ NoFiscal
            ' ak nemame povolene opravy, zmena typu procedurou NoFiscal sa nepovoli kvoli validatoru
            ' kedze vlastne nezmeni Typ (z pohladu tohto validatora), povolime meniť tabulku poklad
            ' pri Commite sa zmeni stav:
            Dim doklad As tDokladVE = CType(BussinessObjekt, tDokladVE)
            ' ControlledProperty marks an exempt edit: exactly one changed property, and that
            ' property is Ucet or CisloExternejOBJ. A missing log, or two or more changes, leaves
            ' it False.
            Dim ControlledProperty As Boolean = False
            If Not doklad?.LogZmien?.ChangedProperties Is Nothing Then
                If doklad.LogZmien.ChangedProperties.Count = 1 Then
                    If doklad.LogZmien.ChangedProperties.Item(0).PropertyMember.Name = "Ucet" Then
                        ControlledProperty = True
                    End If
                End If

            End If

            If Not doklad?.LogZmien?.ChangedProperties Is Nothing Then
                If doklad.LogZmien.ChangedProperties.Count = 1 Then
                    If doklad.LogZmien.ChangedProperties.Item(0).PropertyMember.Name = "CisloExternejOBJ" Then
                        ControlledProperty = True
                    End If
                End If

            End If


            ' A closed receipt, from either flag, rejects any other change. For example, changing
            ' Ucet alone passes, while changing Ucet together with another property fails.
            If (doklad.MaUzatvorenyBlocek Or doklad.MaUzatvorenyParagonZFoxky) And ControlledProperty = False Then Return False
            Return True
        End Function
    End Class


    Public Class ValidaciaDeleteZbernehoDL
        Inherits ObneDor.Fw.Data.ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_ZberDL"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' Sprava is reset on each call because the invoice number is appended below; without
            ' the reset, repeated checks would keep adding numbers to the earlier text.
            Me.Sprava = "Zberný dodací list nemožno vymazať lebo je použitý na zbernej faktúre "
            Dim doklad As tDokladVE = CType(BussinessObjekt, tDokladVE)

            ' Only a ZbernyDL document that is already linked to a ZbernaFa is refused, and the
            ' message then ends with that invoice's CisloFa.
            If doklad.TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL Then
                If doklad.ZbernaFa IsNot Nothing Then
                    Me.Sprava = Me.Sprava & doklad.ZbernaFa.CisloFa.ToString
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If

        End Function

    End Class

    ''' <summary>
    ''' Deletion is refused only when all three hold: the type is virtual, GeneratorFaOid is
    ''' set, and the shared Pelvino flag is on.
    ''' </summary>
    Public Class ValidaciaDeleteVirtualnyDoklad
        Inherits ObneDor.Fw.Data.ValidaciaDelete

        Public Sub New()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' The message is set on each call, before the check, so it is in place whenever the
            ' rule returns False.
            Me.Sprava = "Doklad nemôže byť vymazaný, pretože je k nemu vystavený dokument pre Pelvino CZ."
            Dim doklad As tDokladVE = CType(BussinessObjekt, tDokladVE)
            ' AndAlso stops at the first false condition, so GeneratorFaOid and the application
            ' data are read only for virtual types.
            If doklad.Typ.VirtualnyDoklad AndAlso doklad.GeneratorFaOid <> Guid.Empty AndAlso BussinessObjekt.Uow.AplikaciaData.SpolocneAppData.Pelvino = True Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class


    Public Class ValidaciaDeleteParagony
        Inherits ObneDor.Fw.Data.ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Paragony"
            Sprava = "K dokladu sú priradené bločky"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Dim doklad As tDokladVE = CType(BussinessObjekt, tDokladVE)
            ' Any attached item in Paragony refuses the delete while VypniDeleteValidator is
            ' False; setting that flag on the document lets the delete through.
            If doklad.Paragony.Count > 0 AndAlso doklad.VypniDeleteValidator = False Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Overrides Sub Init()

        ' MyBase.Init adds the inherited rules first, then the five rules of this class follow,
        ' each registered with this validator.
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaFakturacnaAdresa, Me)
        Me.PridajPravidlo(New ValidaciaDesiatka, Me)
        Me.PridajPravidlo(New ValidaciaDeleteParagony, Me)
        Me.PridajPravidlo(New ValidaciaDeleteZbernehoDL, Me)
        Me.PridajPravidlo(New ValidaciaDeleteVirtualnyDoklad, Me)
    End Sub

End Class
