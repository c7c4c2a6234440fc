' Validates tPohybCleneniePenaznyDennik records through the framework's ValidatorBase. Init
' registers three rule classes, each bound by PropertyName to one member: DruhPohybu, PrijemVydaj
' and StlpecPohybu. Each Validacia first resets the message and severity, then returns False with
' a Critical message on a breach. Unchanged objects (MaZmeny False) pass all three rules, except
' that the DruhPohybu rule checks for a missing kind before the change test. The kind must be
' unique, and PrijemVydaj and StlpecPohybu cannot change once any tPenaznyDennik entry uses the
' record's kind.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class tPohybCleneniePenaznyDennikValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base Init runs first, then the three rules are added in this order, each passing this
    ''' validator as its owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaDruh(), Me)
        MyBase.PridajPravidlo(New ValidaciaPrijemVydaj(), Me)
        MyBase.PridajPravidlo(New ValidaciaStlpecPohybu(), Me)
    End Sub

    Public Class ValidaciaDruh
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.PropertyName = "DruhPohybu"
        End Sub


        ''' <summary>
        ''' Validacia calls this first on every run, so a message left by an earlier failure does
        ''' not carry over to a passing check.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Druh pohybu musí byť zadaný"
            MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim uo As tPohybCleneniePenaznyDennik = DirectCast(BussinessObjekt, tPohybCleneniePenaznyDennik)

            ' Records not in edit mode skip every check in this rule, including the check for a
            ' missing kind.
            If Not uo.EditMod Then
                Return True  ' nevalidujem.
            End If
            ' The missing-kind test comes before the MaZmeny test, so a blank kind fails even on
            ' an unchanged record.
            If uo.DruhPohybu Is Nothing Then
                MyBase.Sprava = "Druh pohybu musí byť vyplnený"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            If Not uo.MaZmeny Then Return True

            ' Looks for another record with the same DruhPohybu but a different Oid; excluding the
            ' object's own Oid keeps it from matching itself. Example: editing Oid 5 with kind K
            ' while Oid 8 also has K returns that record and fails as a duplicate.
            Dim dalsi As tPohybCleneniePenaznyDennik = uo.Uow.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse(String.Format("({0} = ?) and ({1} <> ?)", "DruhPohybu", "Oid"), uo.DruhPohybu, uo.Oid))
            If dalsi IsNot Nothing Then
                MyBase.Sprava = "Duplicitný druh pohybu"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True

        End Function

    End Class

    Public Class ValidaciaPrijemVydaj
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.PropertyName = "PrijemVydaj"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "=Príjem/výdaj musí byť vyplnený"
            MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim uo As tPohybCleneniePenaznyDennik = DirectCast(BussinessObjekt, tPohybCleneniePenaznyDennik)
            End If
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim uo As tPohybCleneniePenaznyDennik = DirectCast(BussinessObjekt, tPohybCleneniePenaznyDennik)

        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim uo As tPohybCleneniePenaznyDennik = DirectCast(BussinessObjekt, tPohybCleneniePenaznyDennik)


            If Not uo.MaZmeny Then Return True

            If uo.PrijemVydaj.ToString Is String.Empty Then
                MyBase.Sprava = "=Príjem/výdaj musí byť vyplnený"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False

            End If

            ' Runs only when the value differs from the tracked old value; GetOldValue falls back
            ' to Nothing. The query counts cash-book entries whose PohybClenenie has this record's
            ' kind, so even one such entry blocks the change. Example: with 3 entries on kind K,
            ' switching PrijemVydaj fails.
            If uo.PrijemVydaj <> uo.GetOldValue(NameOf(uo.PrijemVydaj), Nothing) Then
                Dim poc As Integer = 0
                ' The query runs in the object's own unit of work and executes when Count is
                ' evaluated.
                Dim xpq As New XPQuery(Of tPenaznyDennik)(uo.Uow)
                poc = (From pokdok In xpq
                       Where pokdok.PohybClenenie.DruhPohybu = uo.DruhPohybu
                       Select pokdok).Count

                If poc > 0 Then
                    MyBase.Sprava = "Doklady už boli zapísané, nie je možné zmeniť."
                    MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If

            End If
            Return True

        End Function

    End Class

    Public Class ValidaciaStlpecPohybu
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.PropertyName = "StlpecPohybu"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "=Stĺpec pohybu musí byť vyplnený"
            MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim uo As tPohybCleneniePenaznyDennik = DirectCast(BussinessObjekt, tPohybCleneniePenaznyDennik)
            End If
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)

            Dim uo As tPohybCleneniePenaznyDennik = DirectCast(BussinessObjekt, tPohybCleneniePenaznyDennik)

        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim uo As tPohybCleneniePenaznyDennik = DirectCast(BussinessObjekt, tPohybCleneniePenaznyDennik)

            If Not uo.MaZmeny Then Return True

            ' The zero value of eJUpohyb counts as not filled, so the enum must keep 0 free of any
            ' real column.
            If uo.StlpecPohybu = CType(0, eJUpohyb) Then
                MyBase.Sprava = "Stĺpec pohybu musí byť vyplnený"
                MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False

            End If

            ' Uses the same lock as PrijemVydaj: a changed StlpecPohybu is refused as soon as any
            ' tPenaznyDennik entry references this kind, because existing entries were booked
            ' under the old column.
            If uo.StlpecPohybu <> uo.GetOldValue(NameOf(uo.StlpecPohybu), Nothing) Then
                Dim poc As Integer = 0
                Dim xpq As New XPQuery(Of tPenaznyDennik)(uo.Uow)
                poc = (From pokdok In xpq
                       Where pokdok.PohybClenenie.DruhPohybu = uo.DruhPohybu
                       Select pokdok).Count

                If poc > 0 Then
                    MyBase.Sprava = "Doklady už boli zapísané, nie je možné zmeniť."
                    MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If

            End If
            Return True

        End Function

    End Class

End Class
