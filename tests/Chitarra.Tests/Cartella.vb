''' <summary>
''' A program folder of the test's own: the art and Resources beside the exe, empty INI\ and
''' Picture\, RegoloMusicale\ and Dll\, Chitarra.exe (the title reads its date), and Chitarra.db made from src/Database/Chitarra.sql. The
''' stubs/ folder goes on PATH for the host stand-ins.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Public Module Cartella
    Public ReadOnly Radice As String = TrovaRadice()

    Private Function TrovaRadice() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(d, "src", "Database", "Chitarra.sql"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c, "\"c))
        Loop
        Return d
    End Function

    ''' <summary>Makes a new program folder, seeds its database and points the program at it.</summary>
    Public Function Nuova(Optional ByVal sqlAggiunto As String = "") As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "chitarra-" & Guid.NewGuid().ToString("N"))
        Dim origine As String = Path.Combine(Radice, "src", "Programma")
        For Each f In Directory.GetFiles(origine, "*", SearchOption.AllDirectories)
            Dim dest As String = Path.Combine(dir, f.Substring(origine.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(dest))
            File.Copy(f, dest)
        Next
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Chitarra.exe"), Path.Combine(dir, "Chitarra.exe"))
        For Each sotto In {"INI", "Picture", "RegoloMusicale", "Dll"}
            Directory.CreateDirectory(Path.Combine(dir, sotto))
        Next
        Sqlite(Path.Combine(dir, "Chitarra.db"), File.ReadAllText(Path.Combine(Radice, "src", "Database", "Chitarra.sql")) & sqlAggiunto)
        MyDirPath = dir
        TypeConn.PathDataBase = dir & "\Chitarra.db"
        Dim stubs As String = Path.Combine(Radice, "stubs")
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(stubs) Then
            Environment.SetEnvironmentVariable("PATH", stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Return dir
    End Function

    ''' <summary>Runs SQL on a database file with the sqlite3 shell and returns what it prints.</summary>
    Public Function Sqlite(ByVal db As String, ByVal sql As String) As String
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo("sqlite3", """" & db & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        p.Start()
        p.StandardInput.Write(sql)
        p.StandardInput.Close()
        Dim uscita As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return uscita.Trim()
    End Function

    ''' <summary>
    ''' Answers every message box (or other window whose type name holds tipo) that opens while
    ''' azione runs with the given button and returns their texts, so a job never blocks the run.
    ''' </summary>
    Public Function Rispondi(ByVal azione As Action, Optional ByVal risposta As DialogResult = DialogResult.OK, Optional ByVal tipo As String = "MessageBox") As List(Of String)
        Dim visti As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType().Name.Contains(tipo) Then
                                           ' Mono's message box keeps its text in a private field, not in a control.
                                           Dim testo = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) c.GetValue(f))
                                           visti.Add(f.Text & ": " & String.Join(" ", testo))
                                           f.DialogResult = risposta
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            azione()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return visti
    End Function
End Module
