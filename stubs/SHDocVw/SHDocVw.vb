' Stand-in for the SHDocVw COM interop assembly (Windows' shell browser windows), which can't be
' had here: only the types and members that Form1.killoldfox uses. There is no COM on this
' platform, so nothing implements them.
Namespace SHDocVw
    Public Interface InternetExplorer
        ReadOnly Property LocationURL As String
        ReadOnly Property FullName As String
        Sub Quit()
    End Interface

    Public Interface ShellWindows
        Inherits System.Collections.IEnumerable
    End Interface
End Namespace
