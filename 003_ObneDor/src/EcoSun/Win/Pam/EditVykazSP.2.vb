' Fills a new social insurance report attachment from the employment relationship picked in the
' lookup. The attachment is linked to the report for the employee's insurance company and the
' application's current year and period, and the employee, relationship, year and month are copied
' onto it. Regular and irregular attachments take the same steps against their own report types.
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.PamClasses
Imports ObneDor.EcoSun.Win.XML
Imports ObneDor.EcoSun.XML.Zdravotne
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
    Partial Public Class EditVykazSP
        Inherits ObneDor.Fw.Win._frmEditDetail

        ''' <summary>
        ''' Nothing changes when the lookup is empty, when the employee has no social insurance
        ''' company, or when the edited record already exists, so an existing attachment keeps its
        ''' links.
        ''' </summary>
        Private Sub BSearchLookUpEditXnoPracPomer_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoPracPomer.EditValueChanged
            If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoPracPomer.EditValue) Then
                Dim PP As tPamPracovnyPomer = DirectCast(BSearchLookUpEditXnoPracPomer.EditValue, tPamPracovnyPomer)
                If PP IsNot Nothing Then
                    If PP.Zamestnanec.SocPoistovna IsNot Nothing Then
                        ' This is an exact type test, so only tVykazSocialnaPoistovnaPriloha
                        ' itself takes this branch, and every other edited type is cast to
                        ' tVykazSocPoistPrilNepravidelny below.
                        If EditObject.[GetType]() Is GetType(tVykazSocialnaPoistovnaPriloha) Then
                            If EditObject.NovyZaznam Then
                                ' The parent report is matched on year, month and insurance
                                ' company Oid, using the same year and period stored on the
                                ' attachment below; if nothing matches, FindObject returns Nothing
                                ' and Vykaz is cleared.
                                DirectCast(EditObject, tVykazSocialnaPoistovnaPriloha).Vykaz = EditUnitOfWork.FindObject(Of tVykazSocialnaPoistovna)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Rok", "Mesiac", "SocPoistovna"), DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.Obdobie, PP.Zamestnanec.SocPoistovna.Oid))

                                DirectCast(EditObject, tVykazSocialnaPoistovnaPriloha).Zamestnanec = PP.Zamestnanec
                                DirectCast(EditObject, tVykazSocialnaPoistovnaPriloha).PracovnyPomer = PP
                                ' The year is converted to an integer here, while the query above
                                ' passes it unconverted.
                                DirectCast(EditObject, tVykazSocialnaPoistovnaPriloha).Rok = DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger
                                DirectCast(EditObject, tVykazSocialnaPoistovnaPriloha).Mesiac = DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.Obdobie
                            End If
                        Else
                            If EditObject.NovyZaznam Then
                                ' The same lookup runs against the irregular report type, keyed on
                                ' the same three values.
                                DirectCast(EditObject, tVykazSocPoistPrilNepravidelny).Vykaz = EditUnitOfWork.FindObject(Of tVykazSocialnaPoistovnaNepravidelny)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Rok", "Mesiac", "SocPoistovna"), DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok, DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.Obdobie, PP.Zamestnanec.SocPoistovna.Oid))

                                DirectCast(EditObject, tVykazSocPoistPrilNepravidelny).Zamestnanec = PP.Zamestnanec
                                DirectCast(EditObject, tVykazSocPoistPrilNepravidelny).PracovnyPomer = PP
                                DirectCast(EditObject, tVykazSocPoistPrilNepravidelny).Rok = DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger
                                DirectCast(EditObject, tVykazSocPoistPrilNepravidelny).Mesiac = DirectCast(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.Obdobie
                            End If

                        End If

                    End If
                End If
            End If
        End Sub

    End Class
End Namespace
