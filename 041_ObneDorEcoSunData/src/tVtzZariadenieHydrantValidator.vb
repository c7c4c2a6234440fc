' Defines the validation rules for hydrant equipment records. Init runs the base equipment setup
' first, then registers one hydrant-specific rule and four shared equipment rules on this
' validator. The hydrant rule casts the business object to tVtzZariadenieHydrant and fails while
' its hydrant kind is not set.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public Class tVtzZariadenieHydrantValidator
    Inherits tZariadenieValidator

    Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Order matters: MyBase.Init runs before the rules below are added, so any rules the base
    ''' registers come first.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDruhHydrant(), Me)

        PridajPravidlo(New tZariadenieValidator.ValidaciaOrganizacia(), Me)
        PridajPravidlo(New tZariadenieValidator.ValidaciaZodpovedny(), Me)
        PridajPravidlo(New tZariadenieValidator.ValidaciaDatumZaradenia(), Me)
        PridajPravidlo(New tZariadenieValidator.ValidaciaDatumVyroby(), Me)

    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function


    Class ValidaciaDruhHydrant
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = "DruhZariadeniaHydrant!"


        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh NHS musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Every call resets the message and critical severity first, so a failure always
            ' reports the same text even after an earlier pass cleared it.
            Me.NastavDefaultChybu()
            ' Throws if the validator is given any object other than tVtzZariadenieHydrant.
            Dim lnkZariadeniaHydrant As tVtzZariadenieHydrant = CType(BussinessObjekt, tVtzZariadenieHydrant)
            If lnkZariadeniaHydrant.DruhZariadeniaHydrant Is Nothing Then
                Return False
            End If

            ' Severity is cleared to None only on success, so a critical error never lingers on a
            ' valid record.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class


End Class
