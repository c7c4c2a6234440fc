' Guards deletion of tKartaStavBase objects: Init registers one delete rule, which first runs the
' base delete check and then refuses the delete while Stav or PocStav is not zero.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Public Class tKartaStavValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDeleteKarta(), Me)
    End Sub

    Public Class ValidaciaDeleteKarta
        Inherits ValidaciaDelete

        Public Sub New()
            PropertyName = "Deleted_Karta"
            Sprava = My.Resources.Resources.Na_karte_je_stav_Nesmie_sa_vym
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim lOK As Boolean = MyBase.Validacia(BussinessObjekt)
            ' A failed base check replaces the message with the permission text set here.
            If lOK = False Then
                Sprava = "Nemáte oprávnenie na výmaz karty"
                Return False
            End If

            ' Implicit conversion; an object that is not a tKartaStavBase raises an
            ' InvalidCastException here.
            Dim lKarta As tKartaStavBase = BussinessObjekt
            If (lKarta.Stav <> 0) Or (lKarta.PocStav <> 0) Then
                ' The message is reset because an earlier permission failure may have left the
                ' other text in Sprava. Example: Stav 0 and PocStav 5 still reject the delete.
                Sprava = My.Resources.Resources.Na_karte_je_stav_Nesmie_sa_vym
                Return False
            End If
            Return True
        End Function

        Private Function ExistujePohyb(Karta As tKarta, PolType As Type) As Boolean
            Dim lPol As tPol = Karta.Uow.FindObject(PolType, CriteriaOperator.Parse("SkladKarta = ?", Karta.Oid), True)
            If lPol Is Nothing = False Then
                If lPol.IsDeleted = True Then
                    lPol.SkladKarta = Nothing
                Else
                    Return True
                End If
            End If
            Return False
        End Function

    End Class

End Class
