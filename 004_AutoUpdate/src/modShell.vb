' Stands in for Microsoft.VisualBasic's Shell, which under Mono does not find a program named by a
' path written with "\" (MONO_IOMAP does not reach it): the path takes the system's separator, then
' the framework's Shell runs it.
Module modShell
    Public Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        If IO.Path.DirectorySeparatorChar <> "\"c Then PathName = PathName.Replace("\"c, IO.Path.DirectorySeparatorChar)
        Return Interaction.Shell(PathName, Style, Wait, Timeout)
    End Function
End Module
