' Registers two rules for tKartaSkupina records, one on Skupina and one on Nazov. Each rule's
' Validacia first calls NastavDefaultChybu to preset Sprava and TypChyby. On failure it returns
' False and leaves that preset, or whatever ValidaciaDuplicity set, as the reported error. Only on
' success is TypChyby cleared to ErrorType.None. An empty Skupina is Critical, while an empty
' Nazov is only a Warning.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tKartaSkupinaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaSkupina(), Me)
        PridajPravidlo(New ValidaciaNazov(), Me)
    End Sub

    Public Class ValidaciaSkupina
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Skupina"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_musi_byt_vybrana
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tKartaSkupina = CType(BussinessObjekt, tKartaSkupina)
            If Not DataSpolFun.MaHodnotu(zaznam.Skupina) Then
                Return False
            Else
                ' The duplicity check runs only when MaZmeny is set, so an unchanged record with a
                ' filled Skupina passes without calling ValidaciaDuplicity.
                If zaznam.MaZmeny Then
                    If Not ValidaciaDuplicity(BussinessObjekt, "Duplicitný názov označenia skupiny") Then Return False
                End If
                TypChyby = ErrorType.None
                Return True
            End If
        End Function

    End Class

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_by_mala_byt_zadana
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zaznam As tKartaSkupina = CType(BussinessObjekt, tKartaSkupina)
            If String.IsNullOrEmpty(zaznam.Nazov) Then
                Return False
            Else
                ' Unlike the Skupina rule, Nazov goes through ValidaciaDuplicity on every call,
                ' whether or not the record has changes.
                If Not ValidaciaDuplicity(BussinessObjekt, "Duplicitný názov skupiny") Then
                    Return False
                Else
                    TypChyby = ErrorType.None
                    Return True
                End If
            End If
        End Function

    End Class

End Class
