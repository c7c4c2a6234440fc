' Picks the folder for FDF PAM output from an insurer record and a form type. For a tSocPoistovna
' or tZdravPoistovna record, "RL" yields its UlozenieOznameni path and "Výkaz" its UlozenieVykazov
' path. Any other combination, including an empty form type or a record of another type, yields an
' empty string.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
    ''' <summary>
    ''' Hlavná trieda exportu FDF PAM
    ''' </summary>
    Public Class MainExportToFDFPam
        Inherits ExportToFDF

        Public Overrides Function FindOutputDirectory(ByVal formType As String, ByVal objectInfoFile As ObneDor.Fw.Data.XPObjectObneDor) As String
            Dim directory As String = String.Empty
            Dim fSocPois As tSocPoistovna = Nothing

            ' Checked before the record, so a missing form type returns empty even when a valid
            ' insurer is passed.
            If String.IsNullOrEmpty(formType) = True Then
                Return directory
            End If

            If objectInfoFile IsNot Nothing Then
                ' Exact runtime type comparison, so an object of a type derived from either
                ' insurer class does not match and gets the empty result.
                If objectInfoFile.GetType = GetType(tZdravPoistovna) Or objectInfoFile.GetType = GetType(tSocPoistovna) Then
                    If objectInfoFile.GetType = GetType(tSocPoistovna) Then
                        'Find out dir
                        fSocPois = objectInfoFile
                        ' Only these two literal values select a path; any other form type leaves
                        ' directory empty, and it is returned as is.
                        If formType = "RL" Then
                            directory = fSocPois.UlozenieOznameni
                        ElseIf formType = "Výkaz" Then
                            directory = fSocPois.UlozenieVykazov
                        End If

                        Return directory
                    ElseIf objectInfoFile.GetType = GetType(tZdravPoistovna) Then
                        Dim fZdravPois As tZdravPoistovna = objectInfoFile
                        If formType = "RL" Then
                            directory = fZdravPois.UlozenieOznameni
                        ElseIf formType = "Výkaz" Then
                            directory = fZdravPois.UlozenieVykazov
                        End If

                        Return directory
                    Else
                        If fSocPois Is Nothing Then
                            ' Looks up the social insurer by its Nazov through the unit of work
                            ' and reads the same two paths from it.
                            fSocPois = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
                            If fSocPois Is Nothing = False Then
                                If formType = "RL" Then
                                    directory = fSocPois.UlozenieOznameni
                                ElseIf formType = "Výkaz" Then
                                    directory = fSocPois.UlozenieVykazov
                                End If

                                Return directory

                            Else
                                Return directory
                            End If
                        End If
                    End If
                Else
                    Return directory
                End If
            End If

            ' Reached when objectInfoFile is Nothing, returning the empty string.
            Return directory

        End Function

    End Class
End Namespace
