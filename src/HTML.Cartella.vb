' Lets the user pick a directory and file pattern, fills note and tone lists from a Jet database,
' and copies a matching bitmap into an Img subfolder of the chosen directory. Load opens the
' shared connection Con and recordset Rs and fills the combo boxes. It then restores the last
' directory from DirOpen.ini and the form settings from DefaultHTML.ini. Only after that does it
' clear Avvio, so directory changes made from then on get saved. The directory handlers keep
' TextBox7 and the file list in step with Dir1.
Imports System.IO
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    Private Sub DirListBox1_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dir1.Change
        ' Avvio stays True until the end of HTML_Load, so setting Dir1.Path while loading does not
        ' rewrite the file it was just read from.
        If Avvio = False Then
            ' Creo un file con il nome in Dirs to Search che verrà utilizzato al prox
            FileOpen(1, MyDirPath & "\INI\DirOpen.ini", OpenMode.Output)
            ' Only the current path is written, as the single line HTML_Load reads back with
            ' LineInput.
            PrintLine(1, Dir1.Path)
            FileClose(1)
        End If
        TextBox7.Text = Dir1.Path ' Update Directory
        ' The pattern is set before the path so the refreshed list is filtered by the current
        ' TextBox6 text.
        File1.Pattern = TextBox6.Text ' Update FileType
        File1.Path = Dir1.Path ' Update FileLister
        File1.Refresh()
    End Sub


    Private Sub Dir1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dir1.SelectedIndexChanged

        TextBox7.Text = Dir1.Path ' Update Directory
        File1.Pattern = TextBox6.Text ' Update FileType
        File1.Path = Dir1.Path ' Update FileLister
        File1.Refresh() ' Update FileLister
    End Sub

    Private Sub HTML_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            Me.Close()
        End If

    End Sub

    Private Sub HTML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Pass As String
        Pass = "YOUR_DB_PASSWORD"
        ' An empty or all-blank value gives a connection string without a password clause; any
        ' other value is appended as the Jet database password.
        If Len(Trim(Pass)) = 0 Then
            Pass = ";Persist Security Info=False"
        Else
            Pass = ";Jet OLEDB:Database PassWord=" & Pass & ";"
        End If


        Con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & TypeConn.PathDataBase & Pass
        Con.Open()

        ComboBox1.Items.Clear()
        Stringa = "Select Nota from Nota order by ID"
        Rs.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Rs.EOF = False
            ComboBox1.Items.Add(Rs.Fields("Nota").Value)
            Rs.MoveNext()
        End While
        ComboBox4.Items.Clear()
        ' Rs is shared, so it must be closed before being reopened on another query.
        Rs.Close()
        Rs.Open("Select Tono from Tono order by ID", Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Rs.EOF = False
            ComboBox4.Items.Add(Rs.Fields("tono").Value)
            Rs.MoveNext()
        End While
        ' Only Accordi rows whose Nota, Capotasto and Tono are all non-empty and non-null are
        ' kept, ordered by Ordine, then OrdineTono, with variante rows listed first.
        Stringa = "SELECT Accordi.*  FROM(Accordi) " & _
                       "WHERE (((Accordi.Nota)<>'' And (Accordi.Nota) Is Not Null) AND ((Accordi.Capotasto)<>'' And (Accordi.Capotasto) Is Not Null) AND ((Accordi.Tono)<>'' And (Accordi.Tono) Is Not Null)) Order by Accordi.Ordine, Accordi.OrdineTono, Accordi.variante DESC;"
        MyRecordsetInizioLoad = Stringa
        ' Closing an already closed Recordset raises an error.
        If Not Rs.State = ADODB.ObjectStateEnum.adStateClosed Then
            Rs.Close()
        End If
        Rs.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        '-----------------------------------------------------------
        ' IMPOSTO LA DIRECTORY INIZIALE
        '-----------------------------------------------------------

        If Dir(MyDirPath & "\INI\DirOpen.ini") <> "" Then
            FileOpen(1, MyDirPath & "\INI\DirOpen.ini", OpenMode.Input)
            Stringa = LineInput(1)
            ' The saved path is applied only if that directory still exists; otherwise Dir1 keeps
            ' its default.
            If Dir(Stringa, FileAttribute.Directory) <> "" Then
                Dir1.Path = Stringa
            End If
            FileClose(1)
        End If

        '-----------------------------------------------------------
        ' LETTURA DEI PARAMETRI DALL'ULTIMA SESSIONE
        '-----------------------------------------------------------
        If Dir(MyDirPath & "\INI\DefaultHTML.ini") <> "" Then
            ' If the settings file has fewer lines than expected, or a checkbox line isn't
            ' convertible to Boolean, control jumps to ErrorIni. Fields already read keep their
            ' new values, and the file is still closed.
            On Error GoTo ErrorIni
            FileOpen(2, MyDirPath & "\INI\DefaultHTML.ini", OpenMode.Input)
            TextBox1.Text = LineInput(2) 'Sfondo pagina1 
            TextBox2.Text = LineInput(2) 'Sfondo pagine successive
            ' The text line is converted to Boolean, so it must read as True or False.
            CheckBox2.Checked = LineInput(2)
            TextBox4.Text = LineInput(2)
            TextBox5.Text = LineInput(2)
            CheckBox3.Checked = LineInput(2)
            TextBox3.Text = LineInput(2)

            CheckBox1.Checked = LineInput(2)
            CheckBox4.Checked = LineInput(2)

ErrorIni:
            FileClose(2)

        End If

        Avvio = False
    End Sub

    Private Sub ScriviNotaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriviNotaToolStripMenuItem.Click
        Dim RsNota As New ADODB.Recordset
        Dim Cmd As New ADODB.Command
        Stringa = "SELECT Accordi.* " & _
                                       "FROM(Accordi) " & _
                                       "  WHERE(((Accordi.Nota) = ?) And ((Accordi.Tono) = ?) And ((Accordi.variante) = False)) Order by Accordi.Ordine, Accordi.OrdineTono, Accordi.variante DESC;"
        Cmd.ActiveConnection = Con
        Cmd.CommandText = Stringa
        ' ADO binds parameters to the ? placeholders by position, so Nota must be appended before
        ' Tono.
        Cmd.Parameters.Append(Cmd.CreateParameter("Nota", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ComboBox1.Text))
        Cmd.Parameters.Append(Cmd.CreateParameter("Tono", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ComboBox4.Text))
        RsNota.Open(Cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If RsNota.EOF = False Then
            RsNota.MoveFirst()
            ' The file name is built from the first matching row. For example, nota "C#" and tono
            ' "m7" become "Cdm7", and with id 12 this gives "MCdm7 - 12".
            Stringa = RsNota.Fields("nota").Value & RsNota.Fields("tono").Value
            Stringa = Replace(Stringa, ",", "")
            Stringa = Replace(Stringa, ".", "")
            Stringa = Replace(Stringa, "#", "d")
            Stringa = Replace(Stringa, "/", "")
            Stringa = Replace(Stringa, " ", "")
            Stringa = Replace(Stringa, ":", "")
            Stringa = Replace(Stringa, "(", "")
            Stringa = Replace(Stringa, ")", "")
            ' The "M" prefix and id suffix are added only while the shared Rs opened in HTML_Load
            ' is not at EOF.
            If Not Rs.EOF Then Stringa = "M" & Stringa & " - " & RsNota.Fields("id").Value
            If Dir(Dir1.Path & "\Img", FileAttribute.Directory) = "" Then
                MkDir(Dir1.Path & "\Img")
            End If
            ' The bitmap is copied only if it exists in the Picture folder; a missing image is
            ' skipped silently.
            If Dir(MyDirPath & "\Picture\" & Stringa & ".bmp", FileAttribute.Normal) <> "" Then
                FileCopy(MyDirPath & "\Picture\" & Stringa & ".bmp", Dir1.Path & "\Img\" & Stringa & ".bmp")
            End If
            ScriviTestata(ComboBox1.Text & " " & ComboBox4.Text, 1, True)
            ' NumeroPagina advances once per page header written.
            NumeroPagina = NumeroPagina + 1

        End If
        RsNota.Close()

    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        ' Typing moves Dir1 only when the text names an existing directory, so partial paths
        ' entered mid-typing are ignored.
        If Dir(TextBox8.Text, FileAttribute.Directory) <> "" Then
            Dir1.Path = TextBox8.Text
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Risposta As Long
        If Dir(TextBox7.Text, FileAttribute.Directory) <> "" Then
            MsgBox("Directory Esistente", vbInformation, """)")
            Exit Sub
        Else
            Risposta = MsgBox("Vuoi creare la directory " & TextBox7.Text, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Creazione Directory")
            If Risposta = MsgBoxResult.Yes Then
                ' Existence is checked again after the user confirms, before MkDir runs.
                If Dir(TextBox7.Text, FileAttribute.Directory) = "" Then
                    MkDir(TextBox7.Text)
                    ' Dir1 is refreshed so the new folder is listed before it is selected.
                    Dir1.Refresh()
                    Dir1.Path = TextBox7.Text
                End If
            End If
        End If
    End Sub

End Class
