' The program's start (Sub Main); filled in by the start issue once the shell's stand-ins exist.
Module Program
    Sub Main()
    End Sub
End Module
