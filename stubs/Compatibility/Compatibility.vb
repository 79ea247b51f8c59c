' Stand-in for the VB6 compatibility list controls (Microsoft.VisualBasic.Compatibility.VB6):
' DirListBox, DriveListBox and FileListBox, with only the members the program uses.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Friend Module Percorsi
        ' Paths written with "\" are turned into "/" where that is the separator; a trailing
        ' separator is dropped unless the path is a root.
        Function Normalizza(ByVal p As String) As String
            If p Is Nothing Then p = ""
            If Path.DirectorySeparatorChar = "/"c Then p = p.Replace("\"c, "/"c)
            p = Path.GetFullPath(p)
            If p.Length > Path.GetPathRoot(p).Length Then p = p.TrimEnd(Path.DirectorySeparatorChar)
            Return p
        End Function
    End Module

    ''' <summary>The folders from the root down to Path, then Path's sub-folders (indented, hidden
    ''' ones left out).
    ''' Double-click or Enter on an item makes it the Path.</summary>
    Public Class DirListBox
        Inherits ListBox

        Public Event Change As EventHandler
        Private _path As String
        Private ReadOnly Cartelle As New List(Of String)

        Public Sub New()
            _path = Normalizza(Environment.CurrentDirectory)
            Elenca()
        End Sub

        Public Property Path() As String
            Get
                Return _path
            End Get
            Set(ByVal value As String)
                Dim p As String = Normalizza(value)
                If Not Directory.Exists(p) Then Exit Property
                Dim Cambiata As Boolean = Not String.Equals(p, _path, StringComparison.OrdinalIgnoreCase)
                _path = p
                Elenca()
                If Cambiata Then RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overrides Sub Refresh()
            Elenca()
            MyBase.Refresh()
        End Sub

        ' Re-listing (Path, Refresh, and Mono's own Refresh when a dialog disables the form) is not
        ' a pick: only the user's selection raises SelectedIndexChanged.
        Private Elencando As Boolean

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not Elencando Then MyBase.OnSelectedIndexChanged(e)
        End Sub

        Private Sub Elenca()
            Dim Catena As New List(Of String)
            Dim d As DirectoryInfo = New DirectoryInfo(_path)
            While d IsNot Nothing
                Catena.Insert(0, d.FullName)
                d = d.Parent
            End While
            Dim Sotto As New List(Of String)
            Try
                For Each c As DirectoryInfo In New DirectoryInfo(_path).GetDirectories()
                    If (c.Attributes And FileAttributes.Hidden) = 0 Then Sotto.Add(c.FullName)
                Next
            Catch ex As Exception ' unreadable folder: no sub-folders shown
            End Try
            Sotto.Sort(StringComparer.OrdinalIgnoreCase)
            Cartelle.Clear()
            Elencando = True
            BeginUpdate()
            Items.Clear()
            For i As Integer = 0 To Catena.Count - 1
                Cartelle.Add(Catena(i))
                Items.Add(New String(" "c, 2 * i) & Nome(Catena(i)))
            Next
            For Each s As String In Sotto
                Cartelle.Add(s)
                Items.Add(New String(" "c, 2 * Catena.Count) & Nome(s))
            Next
            EndUpdate()
            SelectedIndex = Catena.Count - 1
            Elencando = False
        End Sub

        Private Shared Function Nome(ByVal p As String) As String
            Dim n As String = System.IO.Path.GetFileName(p)
            If n = "" Then n = p
            Return n
        End Function

        Private Sub Apri()
            If SelectedIndex >= 0 AndAlso SelectedIndex < Cartelle.Count Then Path = Cartelle(SelectedIndex)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            Apri()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter Then Apri()
        End Sub
    End Class

    ''' <summary>The machine's drives (on Unix the root "/"); Drive is the one picked.</summary>
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            If Path.DirectorySeparatorChar = "/"c Then
                Items.Add("/")
            Else
                Items.AddRange(Directory.GetLogicalDrives())
            End If
            Dim Radice As String = Path.GetPathRoot(Environment.CurrentDirectory)
            SelectedIndex = 0
            For i As Integer = 0 To Items.Count - 1
                If String.Equals(CStr(Items(i)), Radice, StringComparison.OrdinalIgnoreCase) Then SelectedIndex = i
            Next
        End Sub

        Public ReadOnly Property Drive() As String
            Get
                Return CStr(SelectedItem)
            End Get
        End Property
    End Class

    ''' <summary>The files of Path matching Pattern ("*.htm;*.html"), case-insensitively as on
    ''' Windows, sorted by name; hidden files are left out.</summary>
    Public Class FileListBox
        Inherits ListBox

        Private _path As String = Normalizza(Environment.CurrentDirectory)
        Private _pattern As String = "*.*"

        Public Property Path() As String
            Get
                Return _path
            End Get
            Set(ByVal value As String)
                _path = Normalizza(value)
                Elenca()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return _pattern
            End Get
            Set(ByVal value As String)
                _pattern = value
                Elenca()
            End Set
        End Property

        Public Overrides Sub Refresh()
            Elenca()
            MyBase.Refresh()
        End Sub

        Private Sub Elenca()
            Dim Filtri As New List(Of Regex)
            For Each p As String In (_pattern & "").Split(";"c)
                p = p.Trim()
                If p = "" Then Continue For
                Dim r As String = Regex.Escape(p).Replace("\*", ".*").Replace("\?", ".")
                ' As on Windows, a final ".*" also takes names without an extension.
                If r.EndsWith("\..*") Then r = r.Substring(0, r.Length - 4) & "(\..*)?"
                Filtri.Add(New Regex("^" & r & "$", RegexOptions.IgnoreCase))
            Next
            Dim Nomi As New List(Of String)
            If Directory.Exists(_path) Then
                For Each f As FileInfo In New DirectoryInfo(_path).GetFiles()
                    If (f.Attributes And FileAttributes.Hidden) <> 0 Then Continue For
                    For Each r As Regex In Filtri
                        If r.IsMatch(f.Name) Then Nomi.Add(f.Name) : Exit For
                    Next
                Next
            End If
            Nomi.Sort(StringComparer.OrdinalIgnoreCase)
            BeginUpdate()
            Items.Clear()
            For Each n As String In Nomi
                Items.Add(n)
            Next
            EndUpdate()
        End Sub
    End Class

End Namespace
