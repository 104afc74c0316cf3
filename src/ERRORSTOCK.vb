''' <summary>
''' Exposes one shared compiler error collection, created once, for program-wide use.
''' </summary>
Module ERRORSTOCK
    Public ERRS As New CodeDom.Compiler.CompilerErrorCollection
End Module
