Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class SpolfunMelvavel

    ''' <summary>
    ''' Gives the next number for column akyStlpec among rows matching the criteria, e.g. a highest
    ''' value of 7 gives 8. The column name goes into the expression text, so it must be a property
    ''' name.
    ''' </summary>
    Public Shared Function DajMaxEvidencneCislo(ByRef BussinessObjekt As XpoEcoSun, ByVal typTriedy As Type, ByVal lCriteriaOperator As CriteriaOperator, ByVal akyStlpec As String) As Integer
        If BussinessObjekt Is Nothing Then
            Return 0
        Else
            Dim lmax As Integer = 0
            Dim ls1 As UnitOfWorkEcoSun = BussinessObjekt.Session
            lmax = ls1.Evaluate(typTriedy, CriteriaOperator.Parse("Max(" & akyStlpec & ")"), lCriteriaOperator)
            'kedže sú ciselniko na start podmienené prvým záznamom ktorý je určený na popis ciselniku tak ak taký záznam nie je, je treba pript
            If lmax = 0 Then 'bol vrátení prázdny výsledok
                ' An empty result converts to 0 in the Integer, so a table with no rows starts at
                ' 1.
                lmax = 1
            Else
                lmax += 1
            End If
            Return lmax
        End If
    End Function
End Class
