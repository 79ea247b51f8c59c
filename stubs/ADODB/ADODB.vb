' Stand-in for the ADODB library (ActiveX Data Objects over the Jet provider): the members the
' program calls, working on a SQLite file through Mono.Data.Sqlite. Jet's SQL dialect is adapted
' on the fly; a Recordset keeps its rows in memory and writes edits back by the ID column.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Enum DataTypeEnum
        adVarWChar = 202
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum PositionEnum
        adPosUnknown = -1
        adPosBOF = -2
        adPosEOF = -3
    End Enum

    Public Class Connection
        Public ConnectionString As String = ""
        Friend Db As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetVal))
            SqliteFunction.RegisterFunction(GetType(JetFirst))
        End Sub

        ''' <summary>0 closed, 1 open.</summary>
        Public ReadOnly Property State As Integer
            Get
                Return If(Db Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        ''' <summary>Opens the file named by Data Source; the provider and password clauses are ignored.</summary>
        Public Sub Open()
            If Db IsNot Nothing Then Jet.Errore(3705, "Operation is not allowed when the object is open.")
            Dim m As Match = Regex.Match(ConnectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
            Dim Percorso As String = m.Groups(1).Value.Trim()
            If IO.Path.DirectorySeparatorChar <> "\"c Then Percorso = Percorso.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Percorso = "" OrElse Not IO.File.Exists(Percorso) Then
                Throw New IO.FileNotFoundException("Could not find file '" & Percorso & "'.", Percorso)
            End If
            Dim Sb As New SqliteConnectionStringBuilder
            Sb.DataSource = Percorso
            Db = New SqliteConnection(Sb.ToString())
            Db.Open()
        End Sub

        Public Sub Close()
            If Db Is Nothing Then Jet.Errore(3704, "Operation is not allowed when the object is closed.")
            Db.Close()
            Db = Nothing
        End Sub

        ''' <summary>
        ''' ADO's Execute returns a Recordset and can report the rows affected; this stub returns
        ''' nothing, so it can only run statements whose results are not read.
        ''' </summary>
        Public Sub Execute(ByVal CommandText As String)
            Using c As SqliteCommand = Comando(CommandText, Nothing)
                c.ExecuteNonQuery()
            End Using
        End Sub

        ' A command on this connection; Jet's SQL is translated, the stand-in's own is not.
        Friend Function Comando(ByVal Sql As String, ByVal Valori As IEnumerable(Of Object), Optional ByVal DaJet As Boolean = True) As SqliteCommand
            If Db Is Nothing Then Jet.Errore(3704, "Operation is not allowed when the object is closed.")
            Dim c As New SqliteCommand(If(DaJet, Jet.Traduci(Sql), Sql), Db)
            If Valori IsNot Nothing Then
                For Each v As Object In Valori
                    c.Parameters.Add(New SqliteParameter With {.Value = Jet.Valore(v)})
                Next
            End If
            Return c
        End Function
    End Class

    Public Class ConnectionClass
        Inherits Connection
    End Class

    Public Class Parameter
        Friend Value As Object
    End Class

    Public Class Parameters
        Friend Elenco As New List(Of Object)

        Public Sub Append(ByVal Parametro As Parameter)
            Elenco.Add(Parametro.Value)
        End Sub
    End Class

    Public Class Command
        Public ActiveConnection As Connection
        Public CommandText As String = ""
        Public ReadOnly Parameters As New Parameters

        ''' <summary>
        ''' Name, Type, Direction and Size are ignored and only the value is kept; ADO keeps them on
        ''' the Parameter, but here parameters work only as positional values for the "?"
        ''' placeholders, in append order.
        ''' </summary>
        Public Function CreateParameter(ByVal Name As String, ByVal Type As DataTypeEnum, ByVal Direction As ParameterDirectionEnum, ByVal Size As Integer, ByVal Value As Object) As Parameter
            Return New Parameter With {.Value = Value}
        End Function
    End Class

    Public Class Field
        Private ReadOnly Rs As Recordset, Col As Integer

        Friend Sub New(ByVal R As Recordset, ByVal C As Integer)
            Rs = R : Col = C
        End Sub

        Public Property Value As Object
            Get
                Return Rs.Leggi(Col)
            End Get
            Set(ByVal v As Object)
                Rs.Scrivi(Col, v)
            End Set
        End Property
    End Class

    Public Class Fields
        Private ReadOnly Rs As Recordset

        Friend Sub New(ByVal R As Recordset)
            Rs = R
        End Sub

        ''' <summary>
        ''' Only a column name is accepted; ADO's Fields collection also takes a numeric ordinal.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                Return New Field(Rs, Rs.Colonna(Name))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A snapshot of the query's rows. Position -1 is BOF and Righe.Count is EOF. Edits stay in
    ''' the row and are written to the table by Update, or when the cursor leaves the row.
    ''' </summary>
    Public Class Recordset
        Private Conn As Connection
        Private Aperto As Boolean
        Private Nomi As New List(Of String)
        Private Indici As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Private SiNo As New List(Of Boolean)
        Private Righe As New List(Of Object())
        Private Pos As Integer
        Private Tabella As String
        Private Chiave As Integer
        Private Modificati As New List(Of Integer)
        Private Nuovo As Boolean

        ''' <summary>
        ''' CursorType and LockType are accepted but ignored: every Recordset here is a static
        ''' in-memory snapshot, so RecordCount is always the real row count. In ADO, some cursor
        ''' types can make RecordCount return -1.
        ''' </summary>
        Public Sub Open(ByVal Source As Object, Optional ByVal ActiveConnection As Object = Nothing, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenStatic, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockOptimistic)
            If Aperto Then Jet.Errore(3705, "Operation is not allowed when the object is open.")
            Dim Sql As String, Valori As List(Of Object) = Nothing
            If TypeOf Source Is Command Then
                Dim Cmd As Command = DirectCast(Source, Command)
                Conn = Cmd.ActiveConnection
                Sql = Cmd.CommandText
                Valori = Cmd.Parameters.Elenco
            Else
                Conn = DirectCast(ActiveConnection, Connection)
                Sql = CStr(Source)
            End If
            Nomi.Clear() : Indici.Clear() : SiNo.Clear() : Righe.Clear() : Modificati.Clear()
            Using c As SqliteCommand = Conn.Comando(Sql, Valori)
                Using r As SqliteDataReader = c.ExecuteReader()
                    For i As Integer = 0 To r.FieldCount - 1
                        Nomi.Add(r.GetName(i))
                        If Not Indici.ContainsKey(r.GetName(i)) Then Indici.Add(r.GetName(i), i)
                        SiNo.Add(String.Equals(r.GetDataTypeName(i), "BOOLEAN", StringComparison.OrdinalIgnoreCase))
                    Next
                    While r.Read()
                        Dim Riga(r.FieldCount - 1) As Object
                        For i As Integer = 0 To r.FieldCount - 1
                            Riga(i) = Converti(i, r.GetValue(i))
                        Next
                        Righe.Add(Riga)
                    End While
                End Using
            End Using
            Dim m As Match = Regex.Match(Sql, "\bFROM\s*\(?\s*\[?(\w+)", RegexOptions.IgnoreCase)
            Tabella = If(m.Success, m.Groups(1).Value, Nothing)
            ' Edits can be written back only when the regex finds the table after the first FROM
            ' and the query returns a column named ID; otherwise Update raises 3251. ADO instead
            ' locates rows through the table's key, whatever it is named.
            Chiave = If(Indici.ContainsKey("ID"), Indici("ID"), -1)
            Pos = 0
            Nuovo = False
            Aperto = True
        End Sub

        ''' <summary>
        ''' Pending edits are saved on Close. ADO raises an error when Close is called during an
        ''' edit in immediate update mode, and expects Update or CancelUpdate first.
        ''' </summary>
        Public Sub Close()
            Aperto_()
            Salva()
            Righe.Clear()
            Aperto = False
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(Aperto, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Aperto_()
                Return Pos >= Righe.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Aperto_()
                Return Pos < 0 OrElse Righe.Count = 0
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Aperto_()
                Return Righe.Count
            End Get
        End Property

        ''' <summary>From 1 on a row.</summary>
        Public ReadOnly Property AbsolutePosition As Integer
            Get
                Aperto_()
                If Righe.Count = 0 Then Return PositionEnum.adPosUnknown
                If Pos < 0 Then Return PositionEnum.adPosBOF
                If Pos >= Righe.Count Then Return PositionEnum.adPosEOF
                Return Pos + 1
            End Get
        End Property

        Public ReadOnly Property Fields As Fields
            Get
                Aperto_()
                Return New Fields(Me)
            End Get
        End Property

        Public Sub MoveFirst()
            Salva()
            If Righe.Count = 0 Then NessunaRiga()
            Pos = 0
        End Sub

        Public Sub MoveLast()
            Salva()
            If Righe.Count = 0 Then NessunaRiga()
            Pos = Righe.Count - 1
        End Sub

        Public Sub MoveNext()
            Salva()
            If Pos >= Righe.Count Then NessunaRiga()
            Pos += 1
        End Sub

        Public Sub MovePrevious()
            Salva()
            If Pos < 0 OrElse Righe.Count = 0 Then NessunaRiga()
            Pos -= 1
        End Sub

        ''' <summary>Adds an empty row at the end and makes it current; Update inserts it.</summary>
        Public Sub AddNew()
            Salva()
            Dim Riga(Nomi.Count - 1) As Object
            For i As Integer = 0 To Riga.Length - 1
                Riga(i) = DBNull.Value
            Next
            Righe.Add(Riga)
            Pos = Righe.Count - 1
            Nuovo = True
        End Sub

        ''' <summary>Writes the current row's edits to its table: INSERT after AddNew, else UPDATE by ID.</summary>
        Public Sub Update()
            Aperto_()
            If Not Nuovo AndAlso Modificati.Count = 0 Then Return
            If Pos < 0 OrElse Pos >= Righe.Count Then NessunaRiga()
            If Tabella Is Nothing OrElse (Chiave < 0 AndAlso Not Nuovo) Then Jet.Errore(3251, "Current Recordset does not support updating.")
            Dim Riga As Object() = Righe(Pos), Valori As New List(Of Object), Sql As String
            Dim Colonne As New List(Of String)
            For Each i As Integer In Modificati
                Colonne.Add(Jet.Nome(Nomi(i)))
                Valori.Add(Riga(i))
            Next
            If Nuovo Then
                If Colonne.Count = 0 Then
                    Sql = "INSERT INTO " & Jet.Nome(Tabella) & " DEFAULT VALUES"
                Else
                    Sql = "INSERT INTO " & Jet.Nome(Tabella) & " (" & String.Join(", ", Colonne) & ") VALUES (" & String.Join(", ", Colonne.ConvertAll(Function(x) "?")) & ")"
                End If
            Else
                Sql = "UPDATE " & Jet.Nome(Tabella) & " SET " & String.Join(", ", Colonne.ConvertAll(Function(x) x & " = ?")) & " WHERE " & Jet.Nome(Nomi(Chiave)) & " = ?"
                Valori.Add(Riga(Chiave))
            End If
            Using c As SqliteCommand = Conn.Comando(Sql, Valori, False)
                c.ExecuteNonQuery()
            End Using
            If Nuovo AndAlso Chiave >= 0 Then
                Using c As SqliteCommand = Conn.Comando("SELECT last_insert_rowid()", Nothing, False)
                    Riga(Chiave) = c.ExecuteScalar()
                End Using
            End If
            Modificati.Clear()
            Nuovo = False
        End Sub

        Friend Function Colonna(ByVal Nome As String) As Integer
            Dim i As Integer
            If Not Indici.TryGetValue(Nome, i) Then Jet.Errore(3265, "Item cannot be found in the collection corresponding to the requested name or ordinal.")
            Return i
        End Function

        Friend Function Leggi(ByVal Col As Integer) As Object
            Aperto_()
            If Pos < 0 OrElse Pos >= Righe.Count Then NessunaRiga()
            Return Righe(Pos)(Col)
        End Function

        Friend Sub Scrivi(ByVal Col As Integer, ByVal v As Object)
            Aperto_()
            If Pos < 0 OrElse Pos >= Righe.Count Then NessunaRiga()
            Righe(Pos)(Col) = Converti(Col, v)
            If Not Modificati.Contains(Col) Then Modificati.Add(Col)
        End Sub

        ' Yes/No columns read as Boolean, Nothing as DBNull.
        Private Function Converti(ByVal Col As Integer, ByVal v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If SiNo(Col) Then Return CBool(v)
            Return v
        End Function

        ' Saves the edits of the row being left, as ADO does on a move.
        Private Sub Salva()
            Aperto_()
            If Nuovo OrElse Modificati.Count > 0 Then Update()
        End Sub

        Private Sub Aperto_()
            If Not Aperto Then Jet.Errore(3704, "Operation is not allowed when the object is closed.")
        End Sub

        Private Sub NessunaRiga()
            Jet.Errore(3021, "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
        End Sub
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

    ''' <summary>Jet's Val(text): the leading number, 0 when there is none.</summary>
    <SqliteFunction(Name:="Val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetVal
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Microsoft.VisualBasic.Conversion.Val(CStr(args(0)))
        End Function
    End Class

    ''' <summary>Jet's First(x): the group's first value.</summary>
    <SqliteFunction(Name:="First", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class JetFirst
        Inherits SqliteFunction

        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If contextData Is Nothing Then contextData = New Object() {args(0)}
        End Sub

        Public Overrides Function Final(ByVal contextData As Object) As Object
            If contextData Is Nothing Then Return DBNull.Value
            Return DirectCast(contextData, Object())(0)
        End Function
    End Class

    Friend Module Jet
        Sub Errore(ByVal Numero As Integer, ByVal Testo As String)
            Throw New COMException(Testo, &H800A0000 Or Numero)
        End Sub

        ' An identifier quoted for SQLite (column names may begin with a digit).
        Function Nome(ByVal s As String) As String
            Return """" & s.Trim("["c, "]"c).Replace("""", """""") & """"
        End Function

        ' Yes/No written as Jet keeps it: -1 and 0.
        Function Valore(ByVal v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            Return v
        End Function

        ''' <summary>
        ''' Jet's SQL as SQLite takes it: "…" literals become '…', True/False become -1/0, and
        ''' UPDATE A INNER JOIN B ON c SET B.x = e becomes UPDATE B SET x = e FROM A WHERE c.
        ''' </summary>
        Function Traduci(ByVal Sql As String) As String
            Dim s As String = Regex.Replace(Sql, "'(?:[^']|'')*'|""(?:[^""]|"""")*""|\[[^\]]*\]|\b(True|False)\b", AddressOf Parola, RegexOptions.IgnoreCase)
            Dim m As Match = Regex.Match(s, "^\s*UPDATE\s+([\w\[\]]+)\s+INNER\s+JOIN\s+([\w\[\]]+)\s+ON\s+(.+?)\s+SET\s+(.+?)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim A As String = m.Groups(1).Value.Trim("["c, "]"c), B As String = m.Groups(2).Value.Trim("["c, "]"c)
                Dim Bersaglio As String = Regex.Match(m.Groups(4).Value, "^\[?(\w+)\]?\.").Groups(1).Value
                If Not String.Equals(Bersaglio, A, StringComparison.OrdinalIgnoreCase) Then Bersaglio = B
                Dim Altra As String = If(String.Equals(Bersaglio, A, StringComparison.OrdinalIgnoreCase), B, A)
                Dim Assegna As String = Regex.Replace(m.Groups(4).Value, "(^|,)\s*\[?" & Regex.Escape(Bersaglio) & "\]?\.(?=[\w\[]+\s*=)", "$1 ", RegexOptions.IgnoreCase)
                s = "UPDATE " & Bersaglio & " SET " & Assegna.Trim() & " FROM " & Altra & " WHERE " & m.Groups(3).Value
            End If
            Return s
        End Function

        Private Function Parola(ByVal m As Match) As String
            Dim t As String = m.Value
            If m.Groups(1).Success Then Return If(String.Equals(t, "True", StringComparison.OrdinalIgnoreCase), "-1", "0")
            If t.StartsWith("""") Then Return "'" & t.Substring(1, t.Length - 2).Replace("""""", """").Replace("'", "''") & "'"
            Return t
        End Function
    End Module

End Namespace
