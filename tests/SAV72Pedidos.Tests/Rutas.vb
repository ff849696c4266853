Imports System.IO

''' <summary>
''' Folders of the repository, found upwards from the test assembly.
''' </summary>
Public Module Rutas
    Public Function Raiz() As String
        Dim Dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(Dir, "SAV72Pedidos"))
            Dir = Path.GetDirectoryName(Dir.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return Dir
    End Function

    Public Function Sitio() As String
        Return Path.Combine(Raiz(), "SAV72Pedidos", "src")
    End Function
End Module
