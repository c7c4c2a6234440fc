' Builds Employee records from persistent tPamKmen rows read through an XPO unit of work. The data
' environment and application data behind that unit of work are resolved lazily from the
' identifier passed to the constructor, then cached for later calls. GetEmployees copies each
' person's name, titles and gender, sorts their communication entries into work or personal email
' and phone, and takes dates and status from their latest employment record.
Imports System
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Pam


Public Class EmployeeHelper

    ''' <summary>
    ''' Identifier handed to ApiHelper.DatoveProstredie on the first read of dp; it is fixed once
    ''' the constructor has run.
    ''' </summary>
    Private DpId As String

    Public Sub New(ByVal id As String)
        DpId = id
    End Sub

    Private _aplikaciaData As ObneDor.EcoSun.Data.AplikaciaDataEcosun
    ''' <summary>
    ''' Reading this first reads dp, so both cached values come from the same DpId.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData
            End If
            Return _aplikaciaData
        End Get
    End Property

    Private _dp As DatoveProstredie
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then
                _dp = ApiHelper.DatoveProstredie(DpId)
            End If
            Return _dp
        End Get
    End Property

    Public Function GetEmployees(ByVal lOid As Guid) As List(Of Employee)
        Dim emps As New List(Of Employee)
        Using uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
            ' When lOid.IsEmpty is true, every tPamKmen row is queried; otherwise only the row
            ' whose Oid equals lOid.
            Dim q = If(lOid.IsEmpty, New XPQuery(Of tPamKmen)(uow), New XPQuery(Of tPamKmen)(uow).Where(Function(e) e.Oid = lOid))
            Dim xpemps = From empl In q Select empl

            For Each empl As tPamKmen In xpemps.ToList()
                Dim emp = New Employee With {
                   .EmployeeId = empl.Oid,
                   .Name = empl.Meno,
                   .Surname = empl.Priezvisko,
                   .BirthSurname = empl.RodnePriezvisko,
                   .Gender = empl.Pohlavie
               }
                If empl.Titul IsNot Nothing Then
                    emp.Title = empl.Titul.Titul
                End If
                If empl.TitulZa IsNot Nothing Then
                    emp.TitleAfter = empl.TitulZa.TitulZa
                End If
                ' Each matching entry overwrites the field it maps to, so when one person has
                ' several entries of the same kind, the last one enumerated wins.
                For Each cislo As ObneDor.EcoSun.Data.tKomunikacneCislo In empl.KomunikacnyZoznam
                    ' Entries with any other category text are ignored. Within each category,
                    ' TypID 4 fills an email field and TypID 1 or 2 fills a phone field.
                    If cislo.Kategorie = "Firemný" Then
                        If cislo.TypCisla.TypID = 4 Then
                            emp.Email = cislo.Cislo
                        ElseIf cislo.TypCisla.TypID = 1 Or cislo.TypCisla.TypID = 2 Then
                            emp.MobilePhone = cislo.Cislo
                        End If
                    ElseIf cislo.Kategorie = "Osobný" Then
                        If cislo.TypCisla.TypID = 4 Then
                            emp.PersonalEmail = cislo.Cislo
                        ElseIf cislo.TypCisla.TypID = 1 Or cislo.TypCisla.TypID = 2 Then
                            emp.PersonalPhone = cislo.Cislo
                        End If
                    End If
                Next

                ' A separate query runs for each employee. Sorting by Zaciatok descending makes
                ' FirstOrDefault return the employment record with the latest start.
                Dim xpposition As XPQuery(Of tPamPracovnyPomer) = uow.Query(Of tPamPracovnyPomer)()
                Dim ppomer = (From p In xpposition Where p.Zamestnanec.Oid = empl.Oid Order By p.Zaciatok Descending Select p).FirstOrDefault()
                ' A person with no employment record is never added, so the result can hold fewer
                ' entries than the rows the query returned.
                If ppomer IsNot Nothing Then
                    emp.StartDate = ppomer.Zaciatok.Date
                    If ppomer.Koniec <> Nothing Then
                        emp.EndDate = ppomer.Koniec.Value.Date
                    Else
                        emp.EndDate = New DateTime(9999, 9, 9)
                    End If
                    emp.EmploymentStatusActive = ppomer.AktivnyPP
                    emp.JobClassification = ppomer.StatisNazovPracPozicie
                    emps.Add(emp)
                End If
            Next
            ' The unit of work is disposed after this return, but the returned Employee objects
            ' hold only values read while it was open.
            Return emps
        End Using
    End Function
End Class

Public NotInheritable Class Employee
    Public Property EmployeeId As Guid
    Public Property Name As String
    Public Property Surname As String
    Public Property Title As String
    Public Property TitleAfter As String
    Public Property BirthSurname As String
    Public Property Gender As Gender
    Public Property JobClassification As String
    Public Property EmploymentStatusActive As Boolean
    Public Property StartDate As DateTime
    Public Property EndDate As DateTime
    Public Property Email As String
    Public Property PersonalEmail As String
    Public Property MobilePhone As String
    Public Property PersonalPhone As String
End Class
