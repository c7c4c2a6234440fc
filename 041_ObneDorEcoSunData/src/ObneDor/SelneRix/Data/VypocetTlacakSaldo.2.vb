' Holds the state objects that VypocetTlacakSaldo's queries share. Several small classes carry
' date ranges, Guid lists, agenda lists or flags, and most of them have a copy constructor that
' takes the fields of an existing instance. The class aun turns grouped payment rows into an aging
' breakdown. Its pwo sums one group and places the total in a day bucket measured from the date
' pwh, and its pwp totals such rows into a tTlacakSaldoSumarnaStatistika. pwh and the thresholds
' pwi to pwl must be set before either function runs.
Imports ObneDor.EcoSun.Data
Namespace Global.ObneDor.EcoSun.Data
    Partial Public Class VypocetTlacakSaldo

        Partial Friend NotInheritable Class aun
            ''' <summary>
            ''' Reference date for aging: the days past due are the whole days from a group's due
            ''' date to pwh, as counted by DateDiff.
            ''' </summary>
            Public pwh As DateTime
            ''' <summary>
            ''' pwi, pwj, pwk and pwl are day thresholds. The middle buckets split the days 1 to pwl
            ''' without gaps or overlap only when pwi &lt;= pwj &lt;= pwk &lt;= pwl.
            ''' </summary>
            Public pwi As Integer
            Public pwj As Integer
            Public pwk As Integer
            Public pwl As Integer
            ''' <summary>
            ''' Copied unchanged into ZoznamAgiendText of every statistic built by pwp.
            ''' </summary>
            Public pwm As String
            ''' <summary>
            ''' Owner instance, whose uow is passed to each new statistic.
            ''' </summary>
            Public pwn As VypocetTlacakSaldo

            ''' <summary>
            ''' The group is late-bound. It needs OrganizaciaNazov, DatumSplatnosti and an hsg
            ''' sequence whose items have Rozdiel. Predpis always gets the sum of Rozdiel, and
            ''' exactly one of h0 to h5 gets it too. With d as the days past due, h0 takes d &lt;= 0
            ''' and h5 takes d &gt; pwl. Example: with pwi = 30, pwj = 60 and a due date 45 days
            ''' before pwh, d = 45 lands in h2.
            ''' </summary>
            Friend Function pwo(skupina As Object) As Object
                Return New With {
                    .OrganizaciaNazov = CStr(skupina.OrganizaciaNazov),
                    .DatumSplatnosti = CDate(skupina.DatumSplatnosti).Date,
                    .Predpis = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Rozdiel)),
                    .h0 = If(DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) > 0,
                             0D,
                             CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Rozdiel))),
                    .h1 = If(DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) > 0 And DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) <= pwi,
                             CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Rozdiel)),
                             0D),
                    .h2 = If(DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) > pwi And DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) <= pwj,
                             CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Rozdiel)),
                             0D),
                    .h3 = If(DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) > pwj And DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) <= pwk,
                             CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Rozdiel)),
                             0D),
                    .h4 = If(DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) > pwk And DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) <= pwl,
                             CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Rozdiel)),
                             0D),
                    .h5 = If(DateDiff(DateInterval.Day, CDate(skupina.DatumSplatnosti).Date, pwh) <= pwl,
                             0D,
                             CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Rozdiel)))
                }
            End Function

            ''' <summary>
            ''' Expects a group whose hsg items carry the members pwo produces, and sums each bucket
            ''' column over them. The due date is the latest one in the group. DniPoSplatnosti reads
            ''' .DatumSplatnosti from the object being initialized, so that property must stay
            ''' assigned above it. The column titles repeat the thresholds, for example "Do 30 dní"
            ''' when pwi is 30.
            ''' </summary>
            Friend Function pwp(skupina As Object) As tTlacakSaldoSumarnaStatistika
                Return New tTlacakSaldoSumarnaStatistika(pwn.uow) With {
                    .ZoznamAgiendText = pwm,
                    .OrganizaciaNazov = skupina.OrganizaciaNazov,
                    .DatumSplatnosti = CType(skupina.hsg, IEnumerable(Of Object)).Max(Function(x) CDate(x.DatumSplatnosti)),
                    .DniPoSplatnosti = DateDiff(DateInterval.Day, .DatumSplatnosti, pwh),
                    .Predpis = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.Predpis)),
                    .DoSplatnosti = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.h0)),
                    .DoHranica1 = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.h1)),
                    .DoHranica2 = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.h2)),
                    .DoHranica3 = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.h3)),
                    .DoHranica4 = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.h4)),
                    .NadHranica3 = CType(skupina.hsg, IEnumerable(Of Object)).Sum(Function(x) CDec(x.h5)),
                    .KDatumu = pwh,
                    .NazovStlpca1 = "Do " & pwi & " dní",
                    .NazovStlpca2 = "Do " & pwj & " dní",
                    .NazovStlpca3 = "Do " & pwk & " dní",
                    .NazovStlpca4 = "Do " & pwl & " dní",
                    .NazovStlpca5 = "Nad " & pwl & " dní"
                }
            End Function
        End Class

        Friend NotInheritable Class auo
            Public pwq As Tuple(Of DateTime, DateTime)
            Public pwr As List(Of Guid)

            ''' <summary>
            ''' With Nothing the fields keep their defaults. Otherwise the tuple and list references
            ''' are shared with arg0, not duplicated.
            ''' </summary>
            Public Sub New(arg0 As auo)
                If arg0 IsNot Nothing Then
                    pwq = arg0.pwq
                    pwr = arg0.pwr
                End If
            End Sub
        End Class

        Friend NotInheritable Class aup
            Public pws As List(Of Guid)

            Public Sub New(arg0 As aup)
                If arg0 IsNot Nothing Then pws = arg0.pws
            End Sub
        End Class

        Friend NotInheritable Class auq
            Public pwt As List(Of eSaldoAgenda)
            Public pwu As Tuple(Of DateTime, DateTime)

            Public Sub New(arg0 As auq)
                If arg0 IsNot Nothing Then
                    pwt = arg0.pwt
                    pwu = arg0.pwu
                End If
            End Sub
        End Class

        Friend NotInheritable Class aur
            Public pwv As List(Of String)

            ''' <summary>
            ''' pwv starts as Nothing and must be assigned before use.
            ''' </summary>
            Public Sub New()
            End Sub
        End Class

        Friend NotInheritable Class aus
            Public pww As List(Of String)

            ''' <summary>
            ''' pww starts as Nothing and must be assigned before use.
            ''' </summary>
            Public Sub New()
            End Sub
        End Class

        Friend NotInheritable Class aut
            Public pwx As ValueTuple(Of DateTime, DateTime)
            Public pwy As DateTime
            Public pwz As List(Of eSaldoAgenda)
            Public pxa As Boolean
            Public pxb As List(Of Object)
            Public pxc As List(Of String)

            ''' <summary>
            ''' Copies every field of arg0. The three lists stay the same objects, so a change made
            ''' through either instance shows in both.
            ''' </summary>
            Public Sub New(arg0 As aut)
                If arg0 IsNot Nothing Then
                    pwx = arg0.pwx
                    pwy = arg0.pwy
                    pwz = arg0.pwz
                    pxa = arg0.pxa
                    pxb = arg0.pxb
                    pxc = arg0.pxc
                End If
            End Sub
        End Class

        Friend NotInheritable Class auu
            Public pxd As Integer

            Public Sub New(arg0 As auu)
                If arg0 IsNot Nothing Then pxd = arg0.pxd
            End Sub

            ''' <summary>
            ''' Maps consecutive indexes to batch numbers by integer division. For example, with pxd
            ''' = 3 the indexes 0–2 give 0 and index 7 gives 2. A pxd of 0 raises
            ''' DivideByZeroException.
            ''' </summary>
            Friend Function pxe(x As Object) As Integer
                Return CInt(x.Index) \ pxd
            End Function
        End Class

        Friend NotInheritable Class auv
            Public pxf As List(Of Guid)

            Public Sub New(arg0 As auv)
                If arg0 IsNot Nothing Then pxf = arg0.pxf
            End Sub
        End Class

        Friend NotInheritable Class auw
            Public pxg As List(Of Guid)

            Public Sub New(arg0 As auw)
                If arg0 IsNot Nothing Then pxg = arg0.pxg
            End Sub
        End Class

        Partial Friend NotInheritable Class aux
            Public pxh As Boolean
            Public pxi As Boolean
            Public pxj As DateTime
            Public pxk As VypocetTlacakSaldo

            ''' <summary>
            ''' pxk is not copied from arg0, so the caller has to set it separately.
            ''' </summary>
            Public Sub New(arg0 As aux)
                If arg0 IsNot Nothing Then
                    pxh = arg0.pxh
                    pxi = arg0.pxi
                    pxj = arg0.pxj
                End If
            End Sub
        End Class

    End Class
End Namespace
