''' <summary>
''' What every form reads and no form declares: the program's folder, the shared work string and
''' the database path. Tests point MyDirPath and TypeConn.PathDataBase at a folder of their own.
''' </summary>
Public Module Globale
    Public MyDirPath As String = My.Application.Info.DirectoryPath
    Public Stringa As String = ""

    Public Class TypeConn
        Public Shared PathDataBase As String = MyDirPath & "\Chitarra.db"
    End Class
End Module
