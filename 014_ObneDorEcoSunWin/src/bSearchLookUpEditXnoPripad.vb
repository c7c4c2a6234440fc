Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class bSearchLookUpEditXnoPripad
    Inherits bSearchLookUpEditXno


    Private Property lTypPripadu As eTypPripadu = eTypPripadu.Nič

    ''' <summary>
    ''' EditForm is ByRef; for a new case with the setting off, it keeps whatever value the caller
    ''' passed.
    ''' </summary>
    Public Overrides Sub SetEditForm(ByRef EditForm As System.Type, EDP As Fw.Win.EditDetailParametre)

        'Pri editacii uz vyplnenej hodnoty, typ formulara pre editaciu je rozhodujuci. 
        If EDP.EditMod = Fw.Win.EditMod.Edit Or EDP.EditMod = Fw.Win.EditMod.View Then
            ' EditObject must be a tPripad here, or DirectCast throws.
            EditForm = SpolFunES.DajPripadEditFormType(DirectCast(EDP.EditObject, tPripad).Typ, EDP.AplikaciaWin.AplikaciaData)
        Else
            'Pripad prave vytvaram - novy pripad. pokial je tak nastavene vo flaguPred zadanim hodnoty sa vyvola formular na zadanie typu formulara

            If CType(EDP.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
                ' Reset first so a cancelled dialog never keeps the previously picked type.
                Me.lTypPripadu = eTypPripadu.Nič
                Dim FormVyberNovehoPripadu As New FormVyberNovehoPripadu(Nothing, EDP.AplikaciaWin.AplikaciaData)

                If FormVyberNovehoPripadu.ShowDialog() = DialogResult.OK Then
                    Me.lTypPripadu = FormVyberNovehoPripadu.TypPripadu
                    EditForm = SpolFunES.DajPripadEditFormType(Me.lTypPripadu, EDP.AplikaciaWin.AplikaciaData)
                Else
                    ' A cancelled dialog yields no form type rather than a default.
                    EditForm = Nothing
                End If
            End If
        End If

    End Sub


End Class
