' Defines one public compile-time Boolean constant, fixed to True.
Namespace __GalbeZo.Main__
    Public Module CompilationFlags
        Public Const EnableCurrentDirectoryWrapper As Boolean = True
    End Module
End Namespace
