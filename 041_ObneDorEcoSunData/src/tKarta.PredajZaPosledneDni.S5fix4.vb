Imports DevExpress.Xpo

' Written from its callers (S5 fix4): tKarta.Obratka ("Stav/PredajZaPosledneDni") and the card grid's column
' "Predaj za N posledných dní" (002 uPanelGridKarta), which sets AplikaciaData.DatumPoslednyPredaj to today minus
' the user's PredajNaKartachDniDozadu. Built like StavKDatumu: issued quantity on delivery notes (DL) dated after
' DatumPoslednyPredaj (the registered custom function 'poslednypredajdatum' gives its next day).
Partial Public Class tKarta

    <PersistentAlias("IsNull([<" & NameOf(tPolFS) & ">][^.Oid = SkladKarta and DokladFS.DL=true and GetDate(DokladFS.Datum) >= Custom('poslednypredajdatum',GetDate(DokladFS.Datum))].Sum(Vydaj_mj),0)")>
    Public ReadOnly Property PredajZaPosledneDni As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(PredajZaPosledneDni)))
        End Get
    End Property

End Class
