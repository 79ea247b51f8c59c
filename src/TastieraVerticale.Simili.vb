' Event handlers for the chord form: they filter the main recordset rs of the Accordi table by
' note and tone, reset the form, open web pages, and browse a second recordset Rs2 of related
' chords. ControllaSimili loads into Rs2 every row that shares an IndiceCoppia value and turns the
' four Rs2 navigation buttons on or off. Those buttons then move within Rs2 and redraw the form
' from its current row. Both recordsets share the connection con, and a recordset is closed before
' it is reopened. Rs2 must already be open through ControllaSimili before any navigation button is
' used.
Imports System.Data.OleDb
Imports System.Math


Partial Public Class TastieraVerticale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox12 shows the ControlloNum of the current Rs2 row, TextBox13 the id of the current rs
    ''' row, and Label17 the position in Rs2. Button5, Button6, Button7 and Button8 move to the
    ''' last, first, next and previous Rs2 row.
    ''' </summary>
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox


    ''' <summary>
    ''' Reopens rs on the chords whose Nota and Tono equal the two combo box texts, sorted by
    ''' Ordine, OrdineTono and variant rows first.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        rs.Close()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = con
        cmd.CommandText = "SELECT Accordi.* FROM Accordi WHERE (((Accordi.Nota)=?) AND ((Accordi.Tono)=?)) ORDER BY Accordi.Ordine, Accordi.OrdineTono, Accordi.variante DESC;"
        ' ADO binds these parameters by position, so Nota has to be appended before Tono to match
        ' the two ? placeholders in order.
        cmd.Parameters.Append(cmd.CreateParameter("Nota", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ComboBox1.Text))
        cmd.Parameters.Append(cmd.CreateParameter("Tono", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ComboBox2.Text))
        ' A static cursor is what makes RecordCount below a real count instead of -1.
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        ' If nothing matches, rs is reopened on RicordaRecordset so it is not left closed.
        ' Button42_Click redraws the form from the current row in both branches.
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            Call Button42_Click(sender, e)
        Else
            rs.Close()
            rs.Open(RicordaRecordset, con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Call Button42_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Resets the form by rerunning its load handler, and puts the filter button caption back to
    ''' its starting text.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The recordset is closed before its connection, and then TastieraVerticale_Load runs again.
        rs.Close()
        con.Close()

        Me.Button1.Text = "Filtra Gruppo"
        Me.TastieraVerticale_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Reopens rs on the whole Accordi table ordered by CONTROLLO and puts it on the first row.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        rs.Close()
        rs.Open("SELECT Accordi.* FROM Accordi  ORDER BY Accordi.CONTROLLO;", con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        rs.MoveFirst()

    End Sub
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Copies the typed tone into ComboBox2, which Button1 reads as its Tono filter.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ComboBox2.Text = TextBox2.Text
    End Sub
    ''' <summary>
    ''' Copies the typed note into ComboBox1, which Button1 reads as its Nota filter.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ComboBox1.Text = TextBox1.Text
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Call System.Diagnostics.Process.Start("http://www.chords.example/musica/accordi/")
    End Sub
    ''' <summary>
    ''' Passes the Web field of the current rs row to the shell, so the field must hold something
    ''' the system can open.
    ''' </summary>
    Private Sub Button4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Process.Start(rs.Fields("Web").Value)

    End Sub
    ''' <summary>
    ''' Loads into Rs2 the chords that share the pair index NumeroIndice and sets up the
    ''' similar-chord panel. The label shows the position and the count, for example "Accordi simili
    ''' 1/3" for three rows.
    ''' </summary>
    Public Sub ControllaSimili(ByVal NumeroIndice As Long)

        ' Rs2 is only closed when it is open, so the first call does not fail.
        If Not Rs2.State = ADODB.ObjectStateEnum.adStateClosed Then
            Rs2.Close()
        End If

        ' val(capotasto) sorts by number rather than by text, so capo "10" comes after "2" and not
        ' before it. NumeroIndice is built straight into the SQL text.
        Rs2.Open("Select * from Accordi where IndiceCoppia = " & NumeroIndice & "  order by val(capotasto)", con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A single row means there is nothing to browse, so the label turns grey and all four
        ' navigation buttons are disabled.
        If Rs2.RecordCount = 1 Then
            Label17.BackColor = Color.Silver
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Label17.Text = "Accordi simili " & Rs2.AbsolutePosition & "/" & Rs2.RecordCount
        Else
            Label17.BackColor = Color.White
            Button5.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True
            Button8.Enabled = True
            Label17.Text = "Accordi simili " & Rs2.AbsolutePosition & "/" & Rs2.RecordCount
        End If
        Exit Sub
    End Sub
    '*****************************************************************
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click


        ' Moves to the first similar chord. Concatenating ControlloNum with an empty string turns
        ' a Null field into empty text.
        Rs2.MoveFirst()
        Me.TextBox12.Text = Rs2.Fields("ControlloNum").Value & ""
        Me.Label17.Text = Rs2.AbsolutePosition & " / " & Rs2.RecordCount
        ' TextBox13 takes the id from rs and not from Rs2, so it keeps showing the main chord
        ' while Rs2 moves.
        Me.TextBox13.Text = rs.Fields("id").Value

        Call VisibileFalse()

        If Rs2.Fields("Variante").Value = True Then
            Me.CheckBox2.Visible = True
        Else
            Me.CheckBox2.Visible = False
        End If

        ' ComponiPicture2 and ComponiLabel2 run before the variant check, so " - Variaz." is
        ' appended to whatever text TextBox4 holds after those calls.
        Call ComponiPicture2()
        Call ComponiLabel2(sender, e)


        If Rs2.Fields("variante").Value = True Then
            Me.TextBox4.Text = Me.TextBox4.Text & " - Variaz."
            TextBox4.BackColor = Color.Yellow
        Else
            TextBox4.BackColor = Color.White
        End If

    End Sub
    '*******************************************************************
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click


        ' Moves to the previous similar chord and redraws the panel the same way the first-row
        ' handler does.
        If Rs2.BOF = False Then
            Rs2.MovePrevious()
            ' MovePrevious from the first row leaves the cursor before it: beep and return to the
            ' first row so the fields below can be read.
            If Rs2.AbsolutePosition = ADODB.PositionEnum.adPosBOF Then
                Beep()
                Rs2.MoveFirst()
            End If

            Me.TextBox12.Text = Rs2.Fields("ControlloNum").Value & ""

            Me.TextBox13.Text = rs.Fields("id").Value

            Me.Label17.Text = Rs2.AbsolutePosition & " / " & Rs2.RecordCount
            Call VisibileFalse()

            If Rs2.Fields("Variante").Value = True Then
                Me.CheckBox2.Visible = True

            Else
                Me.CheckBox2.Visible = False

            End If
            Call ComponiPicture2()
            Call ComponiLabel2(sender, e)
            If Rs2.Fields("variante").Value = True Then
                Me.TextBox4.Text = Me.TextBox4.Text & " - Variaz."
                TextBox4.BackColor = Color.Yellow
            Else
                TextBox4.BackColor = Color.White
            End If

        End If
    End Sub
    '*************************************************************************
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If Rs2.EOF = False Then


            ' Moves to the next similar chord. The beep and MoveLast keep the cursor on a real row
            ' when there is no next one.
            Rs2.MoveNext()
            ' MoveNext from the last row reaches EOF: beep and return to the last row.
            If Rs2.AbsolutePosition = ADODB.PositionEnum.adPosEOF Then
                Beep()
                Rs2.MoveLast()
            End If


            ' Here a Null ControlloNum leaves TextBox12 as it was, instead of clearing it as the
            ' other three handlers do.
            If Not System.DBNull.Value.Equals(Rs2.Fields("ControlloNum").Value) Then
                Me.TextBox12.Text = Rs2.Fields("ControlloNum").Value
            End If

            Me.TextBox13.Text = rs.Fields("id").Value

            Me.Label17.Text = Rs2.AbsolutePosition & " / " & Rs2.RecordCount
            Call VisibileFalse()
            If Not Rs2.EOF Then
                If Rs2.Fields("Variante").Value = True Then
                    Me.CheckBox2.Visible = True
                Else
                    Me.CheckBox2.Visible = False
                End If
            End If
            Call ComponiPicture2()
            Call ComponiLabel2(sender, e)
            If Not Rs2.EOF Then
                If Rs2.Fields("variante").Value = True Then
                    Me.TextBox4.Text = Me.TextBox4.Text & " - Variaz."
                    TextBox4.BackColor = Color.Yellow
                Else
                    TextBox4.BackColor = Color.White
                End If
            Else
                TextBox4.BackColor = Color.White
            End If

        End If

    End Sub
    '''''''''''''''''''''''''''''''
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' Moves to the last similar chord, so for three rows the label reads "3 / 3".
        Rs2.MoveLast()

        Me.Label17.Text = Rs2.AbsolutePosition & " / " & Rs2.RecordCount

        Me.TextBox12.Text = Rs2.Fields("ControlloNum").Value & ""
        Me.TextBox13.Text = rs.Fields("id").Value
        Call VisibileFalse()
        If Rs2.Fields("Variante").Value = True Then
            Me.CheckBox2.Visible = True
        Else
            Me.CheckBox2.Visible = False
        End If

        Call ComponiPicture2()
        Call ComponiLabel2(sender, e)

        If Rs2.Fields("variante").Value = True Then
            Me.TextBox4.Text = Me.TextBox4.Text & " - Variaz."
            TextBox4.BackColor = Color.Yellow
        Else
            TextBox4.BackColor = Color.White
        End If

    End Sub


End Class
