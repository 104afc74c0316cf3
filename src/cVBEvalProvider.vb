Imports System.CodeDom.Compiler
Imports System.Text

''' <summary>
''' The Visual Basic twin of cCSharpEvalProvider: the same compile and invoke, with the member
''' wrapped in Namespace dValuate, Class EvalRunTime and compiled as Visual Basic.
''' </summary>
Public Class cVBEvalProvider
    Inherits cCSharpEvalProvider

    Protected Overrides Function CreateProvider() As CodeDomProvider
        Return New VBCodeProvider()
    End Function

    Protected Overrides Function WrapCode(ByVal vbCode As String) As String
        Dim stringa As New StringBuilder("")
        For Each ns In {"System", "System.Collections", "System.Collections.Generic", "System.Data", "System.Diagnostics",
                        "System.Xml", "System.IO", "System.Text", "System.Drawing", "System.Windows.Forms",
                        "Microsoft.VisualBasic", "Microsoft.Win32"}
            stringa.Append("Imports " & ns & vbCrLf)
        Next
        stringa.Append("Namespace dValuate" & vbCrLf)
        stringa.Append("Public Class EvalRunTime" & vbCrLf)
        stringa.Append(vbCode & vbCrLf)
        stringa.Append("End Class" & vbCrLf)
        stringa.Append("End Namespace" & vbCrLf)
        Return stringa.ToString
    End Function
End Class

''' <summary>
''' Runs the Gomma VB tab: Eval2 compiles the tab's member declarations and returns what Main
''' returns.
''' </summary>
Public Class CVB
    Inherits cVBEvalProvider

    Public Function Eval2(ByVal code As String) As Object
        Return Eval(code)
    End Function
End Class
