' Stand-in for Visual Basic's Shell under Mono, compiled into the program only off Windows.
' Mono's Shell cuts an unquoted path at its first space and takes no backslash as a folder
' separator, so this hands it the whole path, quoted, with its backslashes turned to slashes.
Module MonoShell
    Function Shell(ByVal PathName As String, ByVal Style As AppWinStyle) As Integer
        Return Interaction.Shell("""" & PathName.Replace("\", "/") & """", Style)
    End Function
End Module
