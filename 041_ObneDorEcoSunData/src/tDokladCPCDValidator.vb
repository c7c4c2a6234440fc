' Extends tDokladValidator for tDokladCPCD documents by running the base rules first and then
' adding three more, of which only the HS rule is defined here.
Imports DevExpress.Xpo

Public Class tDokladCPCDValidator
    Inherits tDokladValidator


    ''' <summary>
    ''' The given type is passed unchanged to the base constructor.
    ''' </summary>
    Public Sub New(ByVal lakytyp As System.Type)
        MyBase.New(lakytyp)
    End Sub

    Public Overrides Sub Init()
        ' Tu by ste mali vymenovat vsetky autoinicializacne triedy
        MyBase.Init()
        PridajPravidlo(New ValidaciaCommitDoklad, Me)
        PridajPravidlo(New ValidaciaOrganizacia, Me)
        PridajPravidlo(New ValidaciaHS, Me)
    End Sub

    Private Class ValidaciaHS
        Inherits ObneDor.Fw.Data.ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "HS!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Hospodárske stredisko musí byť vybrané"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim Doklad As tDokladCPCD = BussinessObjekt
            ' HS is required only when the HSNaCenovychPonukach setting is on; with that setting
            ' off, a document without HS still passes.
            If Doklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HSNaCenovychPonukach AndAlso IsNothing(Doklad.HS) Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class
End Class
