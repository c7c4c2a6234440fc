' Loads VAT report rows into a shared display collection for a print overview and formats the
' period shown in the heading. The collection is created once on the unit of work and only
' appended to, so repeated calls accumulate rows.
Imports ObneDor.EcoSun.Data
Imports System.Data.Linq.SqlClient
Imports System.Runtime.CompilerServices
Imports ObneDor.SelneRix.Data.UnitOfWorkSelneRix
Imports ObneDor.Fw.Translator
Imports ObneDor.Fw.Win
Imports saxonhe = Saxon.Api
Imports System.Runtime.Caching
Imports System.Xml.Xsl

Namespace Global.ObneDor.EcoSun.Data
    Partial Public Class VypocetTlacakDph


        ''' <summary>
        ''' generuje výstupnú kolekciu
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub RiadkyPrehladuDokladovDPH(lVykaz As tDphVykaz, lZoznamRiadkov As List(Of String))

            If prehladDokladovCollection Is Nothing Then
                prehladDokladovCollection = New Fw.Data.XPCollectionSunDisplay(uow, GetType(tDphVykazRiadok), False)
            End If

            Dim xpq = New DevExpress.Xpo.XPQuery(Of tDphVykazRiadok)(uow)
            Dim xpqLinq = From a In xpq
            ' Without a report, no filter applies and rows of every report are loaded.
            If lVykaz IsNot Nothing Then xpqLinq = xpqLinq.Where(Function(a) a.Vykaz.Oid = lVykaz.Oid)
            ' Filtering by description and ordering by line number happen only when a report is
            ' given and the list is not empty.
            If lVykaz IsNot Nothing AndAlso lZoznamRiadkov.Count > 0 Then
                xpqLinq = xpqLinq.Where(Function(a) lZoznamRiadkov.Contains(a.Definicia.Popis))
                xpqLinq = xpqLinq.OrderBy(Function(a) a.Definicia.Riadok)
            End If
            prehladDokladovCollection.AddRange(xpqLinq.ToList)

        End Sub

        ''' <summary>
        ''' vráti obdobie pre hlavičku tlačovej zostavy (mesiac/rok, kvartál/rok)
        ''' </summary>
        Private Function vratObdobiePreNadpis(Vykaz As tDphVykaz, rokVykazu As Integer) As String
            Dim lTlacObdobie As String = ""
            ' A quarterly report prints its quarter and a monthly one its month, so month 3
            ' becomes "3/" plus the year. Any other period type yields just "/" and the year.
            If Vykaz.TypObdobia = eDphPlatca.Kvartálny Then
                lTlacObdobie = lTlacObdobie & Vykaz.Kvartal
            ElseIf Vykaz.TypObdobia = eDphPlatca.Mesačný Then
                lTlacObdobie = lTlacObdobie & Vykaz.Mesiac
            End If
            lTlacObdobie = lTlacObdobie & "/" & rokVykazu
            Return lTlacObdobie
        End Function

    End Class

End Namespace
