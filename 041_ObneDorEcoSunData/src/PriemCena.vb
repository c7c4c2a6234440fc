' Defines a three-operand criteria function named PriemCena that picks one of twelve numbered
' price members, CenaPriem01 through CenaPriem12, by a number. Register adds the one shared
' instance to CriteriaOperator so criteria text can use the name, and Unregister removes it. When
' criteria run in memory, Evaluate reads the chosen member from the tKatalog object passed as the
' second operand. When criteria are turned into SQL, Format builds a CASE expression whose
' identifier quoting depends on the connection provider type. Evaluate returns zero when the
' number or the object is Nothing, and the SQL returns 0 for numbers outside 1 to 12.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Data
Imports System.Data.SqlClient

Public Class PriemCena
    Implements ICustomFunctionOperatorBrowsable, ICustomFunctionOperatorFormattable

    Const FunctionName As String = "PriemCena"

    ''' <summary>
    ''' One object serves both registration and removal, so Unregister removes exactly the instance
    ''' that Register added.
    ''' </summary>
    Private Shared ReadOnly instance As PriemCena = New PriemCena()

    ' Использование статического метода
    Public Shared Sub Register()
        ' This must run before any criteria containing PriemCena are parsed or evaluated, or the
        ' name is not known as a function.
        CriteriaOperator.RegisterCustomFunction(instance)
    End Sub

    Public Shared Function Unregister() As Boolean
        Return CriteriaOperator.UnregisterCustomFunction(instance)
    End Function

    Public ReadOnly Property Category As FunctionCategory Implements ICustomFunctionOperatorBrowsable.Category
        Get
            Return FunctionCategory.All
        End Get
    End Property

    Public ReadOnly Property Description As String Implements ICustomFunctionOperatorBrowsable.Description
        Get
            Return FunctionName
        End Get
    End Property

    Public Function IsValidOperandCount(count As Integer) As Boolean Implements ICustomFunctionOperatorBrowsable.IsValidOperandCount
        ' There are always exactly three operands: the number, the catalogue object, and a member
        ' path whose prefix gives the table alias in SQL.
        Return count = 3
    End Function

    Public Function IsValidOperandType(operandIndex As Integer, operandCount As Integer, type As Type) As Boolean Implements ICustomFunctionOperatorBrowsable.IsValidOperandType
        ' Only Decimal is accepted, for every operand position; operandIndex and operandCount are
        ' not consulted.
        Return type Is GetType(Decimal)
    End Function

    Public ReadOnly Property MaxOperandCount As Integer Implements ICustomFunctionOperatorBrowsable.MaxOperandCount
        Get
            Return 3
        End Get
    End Property

    Public ReadOnly Property MinOperandCount As Integer Implements ICustomFunctionOperatorBrowsable.MinOperandCount
        Get
            Return 3
        End Get
    End Property


    ''' <summary>
    ''' Operand 1 must be a tKatalog or Nothing, since it is cast directly; operand 2 is not used on
    ''' this in-memory path.
    ''' </summary>
    Public Function Evaluate(ParamArray operands() As Object) As Object Implements ICustomFunctionOperator.Evaluate
        Dim katalog = CType(operands(1), tKatalog)
        If katalog Is Nothing Then Return Decimal.Zero
        If operands(0) Is Nothing Then Return Decimal.Zero
        ' The member name is built with two digits: for number 3, "0" & "3" gives "03", Right
        ' keeps "03", and CenaPriem03 is read; for 12, "012" is cut to "12". The member value is
        ' then converted with CDec.
        Dim val As Decimal =
            CDec(CType(katalog, XPBaseObject).GetMemberValue("CenaPriem" + Right("0" & operands(0).ToString(), 2)))
        Return val
    End Function

    Public ReadOnly Property Name As String Implements ICustomFunctionOperator.Name
        Get
            Return FunctionName
        End Get
    End Property

    Public Function ResultType(ParamArray operands() As Type) As Type Implements ICustomFunctionOperator.ResultType
        Return GetType(Decimal)
    End Function

    ' Здесь реализация зависит от провайдера хранения
    Public Function Format(providerType As Type, ParamArray operands() As String) As String Implements ICustomFunctionOperatorFormattable.Format
        ' The operands arrive as SQL text already formatted by the provider. operands(0) becomes
        ' the CASE selector, and the text of operands(2) before its first dot, such as "N0" from
        ' "N0.Oid", qualifies each column. MySQL quotes the column names with backticks.
        If (providerType Is GetType(MySqlConnectionProviderSun)) Then

            Dim tmp As String = String.Empty
            tmp = String.Format(
                "CASE {0} WHEN 1 THEN {1}.`CenaPriem01` WHEN 2 THEN {1}.`CenaPriem02` WHEN 3 THEN {1}.`CenaPriem03` WHEN 4 THEN {1}.`CenaPriem04` WHEN 5 THEN {1}.`CenaPriem05` WHEN 6 THEN {1}.`CenaPriem06` WHEN 7 THEN {1}.`CenaPriem07` WHEN 8 THEN {1}.`CenaPriem08` WHEN 9 THEN {1}.`CenaPriem09` WHEN 10 THEN {1}.`CenaPriem10` WHEN 11 THEN {1}.`CenaPriem11` WHEN 12 THEN {1}.`CenaPriem12` ELSE 0 END",
                operands(0),
                operands(2).Split("."c)(0))
            Return tmp
        ElseIf (providerType Is GetType(MSSqlConnectionProviderSun)) Then
            Dim tmp As String = String.Empty
            tmp = String.Format(
                "CASE {0} WHEN 1 THEN {1}.CenaPriem01 WHEN 2 THEN {1}.CenaPriem02 WHEN 3 THEN {1}.CenaPriem03 WHEN 4 THEN {1}.CenaPriem04 WHEN 5 THEN {1}.CenaPriem05 WHEN 6 THEN {1}.CenaPriem06 WHEN 7 THEN {1}.CenaPriem07 WHEN 8 THEN {1}.CenaPriem08 WHEN 9 THEN {1}.CenaPriem09 WHEN 10 THEN {1}.CenaPriem10 WHEN 11 THEN {1}.CenaPriem11 WHEN 12 THEN {1}.CenaPriem12 ELSE 0 END",
                operands(0),
                operands(2).Split("."c)(0))

            Return tmp

        ElseIf (providerType Is GetType(MSSqlCEConnectionProvider)) Then
            Dim tmp As String = String.Empty
            tmp = String.Format(
                  "CASE {0} WHEN 1 THEN {1}.CenaPriem01 WHEN 2 THEN {1}.CenaPriem02 WHEN 3 THEN {1}.CenaPriem03 WHEN 4 THEN {1}.CenaPriem04 WHEN 5 THEN {1}.CenaPriem05 WHEN 6 THEN {1}.CenaPriem06 WHEN 7 THEN {1}.CenaPriem07 WHEN 8 THEN {1}.CenaPriem08 WHEN 9 THEN {1}.CenaPriem09 WHEN 10 THEN {1}.CenaPriem10 WHEN 11 THEN {1}.CenaPriem11 WHEN 12 THEN {1}.CenaPriem12 ELSE 0 END",
                  operands(0),
                  operands(2).Split("."c)(0))

            Return tmp


        ElseIf (providerType Is GetType(FirebirdConnectionProviderSun)) Then
            Dim tmp As String = String.Empty
            tmp = String.Format(
              "CASE {0} WHEN 1 THEN {1}.""CenaPriem01"" WHEN 2 THEN {1}.""CenaPriem02"" WHEN 3 THEN {1}.""CenaPriem03"" WHEN 4 THEN {1}.""CenaPriem04"" WHEN 5 THEN {1}.""CenaPriem05"" WHEN 6 THEN {1}.""CenaPriem06"" WHEN 7 THEN {1}.""CenaPriem07"" WHEN 8 THEN {1}.""CenaPriem08"" WHEN 9 THEN {1}.""CenaPriem09"" WHEN 10 THEN {1}.""CenaPriem10"" WHEN 11 THEN {1}.""CenaPriem11"" WHEN 12 THEN {1}.""CenaPriem12"" ELSE 0 END",
              operands(0),
              operands(2).Split("."c)(0))

            Return tmp


        ElseIf (providerType Is GetType(SQLiteConnectionProviderSun)) Then
            Dim tmp As String = String.Empty
            tmp = String.Format(
              "CASE {0} WHEN 1 THEN {1}.CenaPriem01 WHEN 2 THEN {1}.CenaPriem02 WHEN 3 THEN {1}.CenaPriem03 WHEN 4 THEN {1}.CenaPriem04 WHEN 5 THEN {1}.CenaPriem05 WHEN 6 THEN {1}.CenaPriem06 WHEN 7 THEN {1}.CenaPriem07 WHEN 8 THEN {1}.CenaPriem08 WHEN 9 THEN {1}.CenaPriem09 WHEN 10 THEN {1}.CenaPriem10 WHEN 11 THEN {1}.CenaPriem11 WHEN 12 THEN {1}.CenaPriem12 ELSE 0 END",
              operands(0),
              operands(2).Split("."c)(0))

            Return tmp

        ElseIf (providerType Is GetType(PostgreSQLConnectionProviderSun)) Then
            Dim tmp As String = String.Empty
            tmp = String.Format(
              "CASE {0} WHEN 1 THEN {1}.""CenaPriem01"" WHEN 2 THEN {1}.""CenaPriem02"" WHEN 3 THEN {1}.""CenaPriem03"" WHEN 4 THEN {1}.""CenaPriem04"" WHEN 5 THEN {1}.""CenaPriem05"" WHEN 6 THEN {1}.""CenaPriem06"" WHEN 7 THEN {1}.""CenaPriem07"" WHEN 8 THEN {1}.""CenaPriem08"" WHEN 9 THEN {1}.""CenaPriem09"" WHEN 10 THEN {1}.""CenaPriem10"" WHEN 11 THEN {1}.""CenaPriem11"" WHEN 12 THEN {1}.""CenaPriem12"" ELSE 0 END",
              operands(0),
              operands(2).Split("."c)(0))

            Return tmp

        Else
            ' Any other provider type gets an empty string instead of a CASE expression.
            Return String.Empty
        End If
    End Function
End Class
