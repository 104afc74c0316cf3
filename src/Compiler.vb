Option Compare Text
Imports System.CodeDom.Compiler
Imports Microsoft.CSharp
Imports Microsoft.VisualBasic
Imports System.Reflection
Imports System.Text

''' <summary>
''' Compiles a C# member wrapped in class dValuate.EvalRunTime and invokes it by reflection.
''' Failures are shown in message boxes and turned into return values, never thrown to the caller.
''' </summary>
Public Class cCSharpEvalProvider


    '*****************************************************************
    Private m_oCompilerErrors As System.CodeDom.Compiler.CompilerErrorCollection
    ''' <summary>
    ''' This is replaced only when a compile fails, so after a successful Eval it still holds the
    ''' errors from an earlier call.
    ''' </summary>
    Public Property CompilerErrors() As CompilerErrorCollection
        Get
            Return m_oCompilerErrors
        End Get
        Set(ByVal value As CompilerErrorCollection)
            m_oCompilerErrors = value
        End Set
    End Property

    '*****************************************************************
    Public Sub New()

        m_oCompilerErrors = New System.CodeDom.Compiler.CompilerErrorCollection

    End Sub

    '*****************************************************************
    ''' <summary>
    ''' Execute code and return anything returned in a Return statement
    ''' In C#
    ''' </summary>
    ''' <param name="vbCode">C# code to compile. Note that
    ''' the code has to consist of a full method declaration
    ''' named Main or main, including a return value. 
    ''' </param>
    ''' <returns>Value as returned by the compiled code or an error text</returns>
    Public Function Eval(ByVal vbCode As String) As Object

        Dim loCompiler As CodeDomProvider = CreateProvider()
        Dim loParameters As New CompilerParameters()
        Dim loAssembly As System.Reflection.Assembly

        Try
            '*** Start by adding any referenced assemblies
            loParameters.ReferencedAssemblies.Add("System.dll")
            loParameters.ReferencedAssemblies.Add("System.Xml.dll")
            loParameters.ReferencedAssemblies.Add("System.Data.dll")
            loParameters.ReferencedAssemblies.Add("System.Windows.Forms.dll")
            loParameters.ReferencedAssemblies.Add("System.Design.dll")
            loParameters.ReferencedAssemblies.Add("System.Drawing.dll")
            loParameters.ReferencedAssemblies.Add("System.Deployment.dll")

            '*** Load the resulting assembly into memory
            loParameters.CompilerOptions = "/t:library"
            loParameters.GenerateInMemory = True
            Dim stringa As String
            '*** Now compile the whole thing
            Dim loCompiled As CompilerResults
            stringa = WrapCode(vbCode)

            Debug.WriteLine(stringa)
            Dim toObject As Object = Nothing
            Dim loInstance As Object = Nothing
            Dim toType As Type
            Dim loMethod As System.Reflection.MethodInfo
            Try
                loCompiled = loCompiler. _
                        CompileAssemblyFromSource(loParameters,
                                                  stringa)
                ' Each error gets its own message box before the collection is stored. The throw
                ' then lands in the inner Catch, which returns the error marker.
                If Not loCompiled.Errors.Count = 0 Then
                    For x As Integer = 0 To loCompiled.Errors.Count - 1
                        MsgBox(loCompiled.Errors.Item(x).ErrorText)
                    Next
                    m_oCompilerErrors = loCompiled.Errors
                    Throw New Exception("Compile Errors")
                End If

                loAssembly = loCompiled.CompiledAssembly

                '*** Retrieve an obj ref – generic type only
                loInstance = loAssembly.CreateInstance("dValuate.EvalRunTime")

                '*** Now call the Main method without parameters
                toType = loInstance.GetType()
                ' The lowercase name is tried first, so if both main and Main exist, main is the
                ' one run. Overloads of one name make GetMethod throw AmbiguousMatchException,
                ' which ends in the error marker.
                loMethod = toType.GetMethod("main")
                If loMethod Is Nothing Then
                    loMethod = toType.GetMethod("Main")
                End If
                If loMethod Is Nothing Then
                    toType.Module.GetMethods()
                    MsgBox("please,Rename the method to ""Main,main""")
                    ' This case returns an empty string, not "{****Error****}".
                    Return ""
                End If
                ' Nothing as the argument list requires a parameterless method. A void method
                ' yields Nothing here.
                toObject = loMethod.Invoke(loInstance, Nothing)
                Return toObject

            Catch ex As Exception
                MsgBox(ex.Message)
                Return "{****Error****}"
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "{****Error****}"
        End Try

    End Function

    '*****************************************************************
    Protected Overridable Function CreateProvider() As CodeDomProvider
        Return New CSharpCodeProvider()
    End Function

    ''' <summary>
    ''' vbCode wrapped in class dValuate.EvalRunTime, with the usual namespaces imported.
    ''' </summary>
    Protected Overridable Function WrapCode(ByVal vbCode As String) As String
        Dim stringa As New StringBuilder("")
        stringa.Append("using Microsoft.CSharp;" & vbCrLf)
        stringa.Append("using System;" & vbCrLf)
        stringa.Append("using System.Collections;" & vbCrLf)
        stringa.Append("using System.Collections.Generic;" & vbCrLf)
        stringa.Append("using System.Data;" & vbCrLf)
        stringa.Append("using System.Diagnostics;" & vbCrLf)
        stringa.Append("using System.Xml;" & vbCrLf)
        stringa.Append("using System.IO;" & vbCrLf)
        stringa.Append("using Microsoft;" & vbCrLf)
        stringa.Append("using System.Text;" & vbCrLf)
        stringa.Append("using System.Drawing;" & vbCrLf)
        stringa.Append("using System.Windows.Forms;" & vbCrLf)
        stringa.Append("using Microsoft.Win32;" & vbCrLf)


        stringa.Append("namespace dValuate" & vbCrLf)
        stringa.Append("{" & vbCrLf)
        stringa.Append("	class EvalRunTime" & vbCrLf)
        stringa.Append("	{" & vbCrLf)
        ' vbCode is pasted verbatim between the class braces, so it must be complete member
        ' declarations, not bare statements.
        stringa.Append(vbCode & vbCrLf)
        stringa.Append("	}" & vbCrLf)
        stringa.Append("}" & vbCrLf)
        Return stringa.ToString
    End Function

    '*****************************************************************

End Class

''' <summary>
''' typea decides quoting in GenerateVars. "Number" emits Data raw, and any other value, including
''' Nothing, quotes it as a string.
''' </summary>
Public Class ItemData
    Public Name As String
    Public Data As Object
    Public typea As String
    Public Sub New(ByVal cName As String, ByVal ctypea As String)
        Name = cName
        typea = ctypea
    End Sub
    Public Sub New(ByVal cName As String, ByVal cData As Object)
        ' Store the data that was assigned at declaration time or 
        ' if the user used AddNewItem pass the user's data to this
        ' constructor overload
        Name = cName
        Data = cData
    End Sub
    ' The following overload allows creating a new sheet
    ' entry like cc.Items.AddNewItem("New Sheet") and taking
    ' all other properties from defaults
    Public Sub New(ByVal cName As String)
        Name = cName
    End Sub

End Class
''' <summary>
''' Each call compiles a new in-memory assembly in which every entry of Varaible is a local of
''' Evaluate, and returns the value of command.
''' </summary>
Public Class cEval

    Public Varaible As New List(Of ItemData)

    Public Function ProcessCommand(ByVal command As String) As Object
        ' Define variables.
        Dim codeProvider As New VBCodeProvider
        Dim parameters As New CompilerParameters
        parameters.GenerateExecutable = False
        parameters.GenerateInMemory = True
        ' command becomes the operand of Return, so it must be a single VB expression on one line.
        Dim source As String = _
                              "Imports System" & _
                              System.Environment.NewLine & _
                              "Imports System.Math" & _
                              System.Environment.NewLine & _
                              "Imports Microsoft.VisualBasic" & _
                              System.Environment.NewLine & _
                              "Imports Microsoft" & _
                              System.Environment.NewLine & _
                              "Imports System.Diagnostics" & _
                              System.Environment.NewLine & _
                              "Imports Microsoft.Win32" & _
                              System.Environment.NewLine & _
                              "Imports Microsoft.VisualBasic.Strings" & _
                              System.Environment.NewLine & _
                             "Namespace ns " & _
                              System.Environment.NewLine & _
                             "Public Class class1" & _
                              System.Environment.NewLine & _
                             "Public Shared Function Evaluate()" & _
                              System.Environment.NewLine & _
                              GenerateVars() & _
                              System.Environment.NewLine & _
                              "Return " & _
                              command & _
                              System.Environment.NewLine & _
                             "End Function" & _
                              System.Environment.NewLine & _
                             "End Class" & _
                              System.Environment.NewLine & _
                             "End Namespace"


        Dim results As CompilerResults = codeProvider.CompileAssemblyFromSource(parameters,
                                                                                source)



        ' Errors are appended to ERRORSTOCK.ERRS rather than replacing it, so they pile up across
        ' calls.
        If results.Errors.Count > 0 Then
            ERRORSTOCK.ERRS.AddRange(results.Errors)
            Throw New ArgumentOutOfRangeException("Invalid Expression - please use something VB could evaluate")
        End If

        '
        'Invokes the Evaluate function in the expressions class.
        '
        Return results.CompiledAssembly. _
                    GetType("ns.class1").GetMethod("Evaluate"). _
                    Invoke(Nothing, Nothing)
    End Function

    Private Function GenerateVars()
        Dim code As String = ""
        ' Entries are declared in list order. Two entries with the same Name give a duplicate
        ' local and the compile fails.
        For Each var In Varaible
            code += "Dim " & var.Name & " = "
            If var.typea = "String" Then
                ' Quotes are doubled, and each vbCrLf becomes a concatenation because a VB string
                ' literal cannot span lines. For example, a"b + CRLF + c becomes "a""b" & vbcrlf &
                ' "c". A lone CR or LF is left as is.
                code += """" + var.Data.ToString().Replace("""", """""").Replace(vbCrLf, """ & vbcrlf & """) + """" + vbCrLf
            ElseIf var.typea = "Number" Then
                ' Data is converted with VB's string conversion, which follows the current
                ' culture, so it must come out as a valid VB numeric literal. If Data is Nothing,
                ' the Dim has no value and the compile fails.
                code &= var.Data & vbCrLf
            Else
                code += """" + var.Data.ToString().Replace("""", """""").Replace(vbCrLf, """ & vbcrlf & """) + """" + vbCrLf
            End If
        Next
        Return code
    End Function
End Class
