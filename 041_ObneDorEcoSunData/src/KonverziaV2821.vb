' Rewrites ParentObjektTypNazov on every tWebObchodExportovanyTag to the full type name of the
' nested ShopItem type. The rule loads all tags in one unit of work, assigns the same name to each
' and commits once. It reports True whenever no exception occurs.
Imports DevExpress.Xpo

''' <summary>
''' Zmena typu nadradeného objektu exportovaných tagov webového obchodu
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV2821 : Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        Dim lKonverzny As KonverzBase
        lKonverzny = Me
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), lKonverzny)
        End If
    End Sub

    ''' <summary>
    ''' Konverzná podmienka na zmeny pri konverzii
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo
        Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lUspech As Boolean = True

            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                ' ToList loads every tag before any change, so the loop works on a fixed list.
                Dim lExportTagy = (From x In New XPQuery(Of tWebObchodExportovanyTag)(lUow)
                                   Select x).ToList
                ' With no tags, nothing is assigned and nothing is committed.
                If lExportTagy.Count > 0 Then
                    ' FullName includes the namespace and joins nested type names with "+". The
                    ' value is computed once, outside the loop.
                    Dim lNewValueParentObjektTypNazov As String = GetType(tWebObchodExportovanyTag.ShoptetKarty.ShopItem).FullName
                    For Each Tag As tWebObchodExportovanyTag In lExportTagy
                        ' Every tag gets the same text, whatever it held before.
                        Tag.ParentObjektTypNazov = lNewValueParentObjektTypNazov
                    Next
                    ' A single commit stores the new value for all tags together.
                    lUow.CommitChanges()
                End If
            End Using

            Return lUspech
        End Function

    End Class
End Class
