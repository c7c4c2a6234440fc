' Lets a user type VB.NET statements into a memo editor, compiles them at runtime into an
' in-memory library and shows the result in a message box. A button click calls Spust, which calls
' CompileAndRunCode. That in turn asks the nested cVBEvalProvider to wrap the text as the body of
' a function, compile it against the application's loaded assemblies, and invoke it through
' reflection. Compile failures are passed back through the provider's CompilerErrors collection
' rather than as an exception.
Option Compare Text

Imports System.CodeDom.Compiler
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Fenrevel
Public Class GodMode
    Inherits Fw.Win.bXtraForm
    ''' <summary>
    ''' The If(..., Nothing) lets a missing AplikaciaWin yield Nothing instead of failing the cast.
    ''' </summary>
    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(If(AplikaciaWin, Nothing), AplikaciaWinEcoSun)
        End Get
    End Property
    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return CType(If(AplikaciaData, Nothing), Data.AplikaciaDataEcosun)
        End Get
    End Property
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hands the host application to the base form and reuses the main window's icon.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        Me.Icon = Fw.Win.AplikaciaWin.MainForm.Icon
    End Sub

    ''' <summary>
    ''' Returns "ERROR" when compilation reported errors, the value itself when it is a String, and
    ''' otherwise an empty string. For example, "Return ""abc""" gives "abc", while "Return 5" gives
    ''' "" because Int32 is not String. Exceptions are swallowed and also leave "".
    ''' </summary>
    Private Function CompileAndRunCode(ByVal VBCodeToExecute As String) As Object
        Dim ReturnType As String
        Dim result As String = ""
        Try
            Dim evalProvider As New cVBEvalProvider()
            Dim theReturnValue As Object = evalProvider.Eval(VBCodeToExecute)
            ' First test to see if there were compilation errors
            If evalProvider.CompilerErrors.Count <> 0 Then
                Debug.WriteLine("CompileAndRunCode: Compile Error Count = " & evalProvider.CompilerErrors.Count)
                Debug.WriteLine(evalProvider.CompilerErrors(0))
                Return "ERROR"  ' note compiler errors to the calling program 
            End If

            Dim theReturnType As Type = theReturnValue.GetType()
            If theReturnType.ToString() = "System.String" Then
                ReturnType = theReturnType.ToString()
                result = Convert.ToString(theReturnValue)
            End If

        Catch ex As Exception
            Dim msg As String = String.Format("{0}", ex.Message)
        End Try
        Return result
    End Function

    Private Class cVBEvalProvider
        ''' <summary>
        ''' Starts empty so that Count is 0 whenever compilation succeeds.
        ''' </summary>
        Private m_oCompilerErrors As New CompilerErrorCollection()
        Public Property CompilerErrors() As CompilerErrorCollection
            Get
                Return m_oCompilerErrors
            End Get
            Set(value As CompilerErrorCollection)
                m_oCompilerErrors = value
            End Set
        End Property

        Public Sub New()
        End Sub

        Private Function DajObneDorVeci() As String
            Dim result As System.IO.StringWriter = New IO.StringWriter()
            result.WriteLine("Private Function VratAppDataEcoSun() As ObneDor.EcoSun.Data.AplikaciaDataEcoSun")
            result.WriteLine("End Function")

            Return result.ToString()
        End Function

        ''' <summary>
        ''' Function to return the value of an expression as an object
        ''' uses VB.Net code to do so.
        ''' </summary>
        ''' <param name="vbCode"></param>
        ''' <returns></returns>
        Public Function Eval(ByVal vbCode As String) As Object
            Dim loVBProvider As New VBCodeProvider()
            Dim loCompilerParams As New CompilerParameters()
            Dim loCompiled As CompilerResults
            Dim asm As System.Reflection.Assembly
            Dim instance As Object = Nothing
            Dim loReturnValue As Object = Nothing
            Dim typInstance As Type
            Dim method As System.Reflection.MethodInfo
            Try
                With loCompilerParams
                    Dim liString As String
                    ' Each loaded assembly whose manifest module name ends in "dll" is referenced
                    ' by its simple name, so the user code can use the running application's
                    ' types. Assemblies matching UIAutomationClient or containing "resources" are
                    ' skipped.
                    For Each loadedAsm As System.Reflection.Assembly In My.Application.Info.LoadedAssemblies
                        If loadedAsm.ManifestModule.Name.EndsWith("dll") Then
                            liString = loadedAsm.GetName.Name
                            If Not liString.IsInList("UIAutomationClient") And Not liString.Contains("resources") Then
                                .ReferencedAssemblies.Add(String.Format("{0}.dll", liString))
                            End If
                        End If
                    Next
                    ' A library compiled in memory writes no file, and its assembly is read back
                    ' through CompiledAssembly.
                    .CompilerOptions = "/t:library"
                    .GenerateInMemory = True
                    ' The user text becomes the body of EvaluateIt, so it must be statements that
                    ' end with a Return, for example "Return Now.ToString()". The Imports let it
                    ' name framework and EcoSun types unqualified.
                    Dim loSB As New System.Text.StringBuilder("")
                    loSB.Append("Imports System" & vbCrLf)
                    loSB.Append("Imports System.Xml" & vbCrLf)
                    loSB.Append("Imports System.Data" & vbCrLf)
                    loSB.Append("Imports ObneDor.Fw.Base" & vbCrLf)
                    loSB.Append("Imports ObneDor.Fw.Win" & vbCrLf)
                    loSB.Append("Imports ObneDor.Fw.Data" & vbCrLf)
                    loSB.Append("Imports ObneDor.EcoSun.Data" & vbCrLf)
                    loSB.Append("Imports ObneDor.EcoSun.Win" & vbCrLf)
                    loSB.Append("Namespace dValuate" & vbCrLf)
                    loSB.Append("Class EvalRunTime" & vbCrLf)
                    loSB.Append("Public Function EvaluateIt() As Object" & vbCrLf)
                    loSB.Append(vbCode & vbCrLf)
                    loSB.Append("End Function" & vbCrLf)
                    loSB.Append("End Class" & vbCrLf)
                    loSB.Append("End Namespace" & vbCrLf)
                    Debug.WriteLine(loSB.ToString)
                    Try
                        loCompiled = loVBProvider.CompileAssemblyFromSource(loCompilerParams, loSB.ToString())
                        ' The errors are stored before throwing so the caller can inspect them;
                        ' the inner Catch only logs, and the method then returns Nothing.
                        If loCompiled.Errors.Count <> 0 Then
                            CompilerErrors = loCompiled.Errors
                            Throw New Exception("Compile Errors")
                        End If
                        asm = loCompiled.CompiledAssembly
                        ' These names must match the namespace, class and function written into
                        ' the source above; EvaluateIt is invoked with no arguments.
                        instance = asm.CreateInstance("dValuate.EvalRunTime")
                        typInstance = instance.GetType()
                        method = typInstance.GetMethod("EvaluateIt")
                        loReturnValue = method.Invoke(instance, Nothing)
                        Return loReturnValue
                    Catch loException As Exception
                        Debug.WriteLine(loException.Message)
                    End Try
                End With
            Catch loException As Exception
                Debug.WriteLine(loException.Message)
                Debugger.Break()
            End Try
            Return loReturnValue
        End Function
    End Class
    ''' <summary>
    ''' The message box shows whatever CompileAndRunCode returns: the string, "ERROR", or a blank
    ''' for non-string results.
    ''' </summary>
    Private Sub Spust()
        Dim a As Object

        a = CompileAndRunCode(BMemoEditVB.Text)
        MsgBox(a)


    End Sub
    Private Sub BSimpleButtonRun_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonRun.Click
        Spust()
    End Sub

End Class
End Namespace
