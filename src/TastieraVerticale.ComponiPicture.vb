Imports ADODB            'necessario per utilizzare la libreria ActiveX Data Objects che permette l'utilizzo di DataBase

Partial Public Class TastieraVerticale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A10 through A50 are the barre pictures; each one matches a NumBarra value, so NumBarra 21
    ''' makes A21 visible.
    ''' </summary>
    Friend WithEvents A10 As System.Windows.Forms.PictureBox
    Friend WithEvents A11 As System.Windows.Forms.PictureBox
    Friend WithEvents A12 As System.Windows.Forms.PictureBox
    Friend WithEvents A13 As System.Windows.Forms.PictureBox
    Friend WithEvents A14 As System.Windows.Forms.PictureBox
    Friend WithEvents A20 As System.Windows.Forms.PictureBox
    Friend WithEvents A21 As System.Windows.Forms.PictureBox
    Friend WithEvents A22 As System.Windows.Forms.PictureBox
    Friend WithEvents A23 As System.Windows.Forms.PictureBox
    Friend WithEvents A41 As System.Windows.Forms.PictureBox
    Friend WithEvents A40 As System.Windows.Forms.PictureBox
    Friend WithEvents A32 As System.Windows.Forms.PictureBox
    Friend WithEvents A31 As System.Windows.Forms.PictureBox
    Friend WithEvents A30 As System.Windows.Forms.PictureBox
    Friend WithEvents A50 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' TextBox3 receives the capotasto, and TextBox4 receives the nota and tono joined by a space.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These names match the strings passed to Fissa when the open-string "0..." columns are
    ''' filled, for example "B0" for column 0SI0.
    ''' </summary>
    Friend WithEvents B0 As System.Windows.Forms.PictureBox
    Friend WithEvents G0 As System.Windows.Forms.PictureBox
    Friend WithEvents D0 As System.Windows.Forms.PictureBox
    Friend WithEvents A0 As System.Windows.Forms.PictureBox
    Friend WithEvents E60 As System.Windows.Forms.PictureBox
    Friend WithEvents E10 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Reads the current record of rs and draws it on the form: it loads the neck image for the
    ''' record's capotasto, fills the text boxes, passes control names to Fissa for every filled
    ''' string column, and shows one barre picture box. At EOF it returns without changing anything,
    ''' so rs must already be positioned on a record.
    ''' </summary>
    Private Sub ComponiPicture()
        Dim n As Long
        Dim Capotasto As String
        Dim spostamento As Integer
        ' Without this guard, reading Fields with no current record would raise an error.
        If rs.EOF Then Exit Sub
        RsVideo = rs
        ' The value is also passed to CDbl below, so it must be numeric text.
        Capotasto = rs.Fields("capotasto").Value
        TextBox3.Text = Capotasto
        Stringa = "Mezzomanico" & Capotasto
        ' The old image is disposed before it is replaced, because Image.FromFile keeps its file
        ' open until the image is disposed.
        If Myaccordo.Image IsNot Nothing Then Myaccordo.Image.Dispose()
        ' For example, capotasto "3" loads MyDirPath\Resources\Mezzomanico3.jpg, and a missing
        ' file throws FileNotFoundException.
        Myaccordo.Image = Image.FromFile(System.IO.Path.Combine(MyDirPath, "Resources", Stringa & ".jpg"))
        spostamento = 0
        ' spostamento stays 0 for capotasto 1 or less; capotasto 5 gives 4, which is subtracted
        ' from fret numbers below.
        If CDbl(Capotasto) > 1 Then spostamento = CDbl(Capotasto) - 1
        TextBox1.Text = rs.Fields("nota").Value
        TextBox2.Text = rs.Fields("tono").Value
        TextBox4.Text = rs.Fields("nota").Value & " " & rs.Fields("tono").Value
        ' DBNull is tested before Trim because Trim needs a String and cannot take DBNull; blank
        ' text is also skipped.
        If Not DBNull.Value.Equals(rs.Fields("0MIC0").Value) Then
            If Trim(rs.Fields("0MIC0").Value) <> "" Then
                Fissa("MIC0")
                Fissa("E10")
            End If
        End If
        If Not DBNull.Value.Equals(rs.Fields("0SI0").Value) Then
            If Trim(rs.Fields("0SI0").Value) <> "" Then
                Fissa("SI0")
                Fissa("B0")
            End If
        End If

        If Not DBNull.Value.Equals(rs.Fields("0SOL0").Value) Then
            If Trim(rs.Fields("0SOL0").Value) <> "" Then
                Fissa("SOL0")
                Fissa("G0")
            End If
        End If
        If Not DBNull.Value.Equals(rs.Fields("0RE0").Value) Then
            If Trim(rs.Fields("0RE0").Value) <> "" Then
                Fissa("RE0")
                Fissa("D0")
            End If
        End If
        If Not DBNull.Value.Equals(rs.Fields("0LA0").Value) Then
            If Trim(rs.Fields("0LA0").Value) <> "" Then
                Fissa("LA0")
                Fissa("A0")
            End If
        End If

        If Not DBNull.Value.Equals(rs.Fields("0MI0").Value) Then
            If Trim(rs.Fields("0MI0").Value) <> "" Then
                Fissa("MI0")
                Fissa("E60")
            End If
        End If
        ' Columns 1MI1 to 1MI6 each hold a fret number. The number goes into the first name
        ' unchanged and into the second name shifted by spostamento.
        For n = 1 To 6
            If Not DBNull.Value.Equals(rs.Fields("1MI" & n).Value) Then
                If Trim(rs.Fields("1MI" & n).Value) <> "" Then
                    Fissa("MIC" & rs.Fields("1MI" & n).Value)
                    ' Subtraction binds tighter than &, so the value 7 with spostamento 4 gives
                    ' "E1" & 3, which is "E13".
                    Fissa("E1" & rs.Fields("1MI" & n).Value - spostamento)
                End If
            End If
        Next n
        ' The second string follows the same pattern with the prefixes "LA" and "A".
        For n = 1 To 6
            If Not DBNull.Value.Equals(rs.Fields("2LA" & n).Value) Then
                If Trim(rs.Fields("2LA" & n).Value) <> "" Then
                    Fissa("LA" & rs.Fields("2LA" & n).Value)
                    Fissa("A" & rs.Fields("2LA" & n).Value - spostamento)
                End If
            End If
        Next n
        ' The third string uses "RE" and "D".
        For n = 1 To 6
            If Not DBNull.Value.Equals(rs.Fields("3RE" & n).Value) Then
                If Trim(rs.Fields("3RE" & n).Value) <> "" Then
                    Fissa("RE" & rs.Fields("3RE" & n).Value)
                    Fissa("D" & rs.Fields("3RE" & n).Value - spostamento)
                End If
            End If
        Next n
        ' The fourth string uses "SOL" and "G".
        For n = 1 To 6
            If Not DBNull.Value.Equals(rs.Fields("4SOL" & n).Value) Then
                If Trim(rs.Fields("4SOL" & n).Value) <> "" Then
                    Fissa("SOL" & rs.Fields("4SOL" & n).Value)
                    Fissa("G" & rs.Fields("4SOL" & n).Value - spostamento)
                End If
            End If
        Next n
        ' The fifth string uses "SI" and "B".
        For n = 1 To 6
            If Not DBNull.Value.Equals(rs.Fields("5SI" & n).Value) Then
                If Trim(rs.Fields("5SI" & n).Value) <> "" Then
                    Fissa("SI" & rs.Fields("5SI" & n).Value)
                    Fissa("B" & rs.Fields("5SI" & n).Value - spostamento)
                End If
            End If
        Next n
        For n = 1 To 6
            If Not DBNull.Value.Equals(rs.Fields("6MI" & n).Value) Then
                If Trim(rs.Fields("6MI" & n).Value) <> "" Then
                    Fissa("MI" & rs.Fields("6MI" & n).Value)
                    ' The prefix "E6" keeps the sixth string's pictures apart from the first
                    ' string's "E1" names.
                    Fissa("E6" & rs.Fields("6MI" & n).Value - spostamento)
                End If
            End If
        Next n
        ' Only a True BarreSTECCA shows a barre, and this code only ever sets Visible to True,
        ' never to False.
        If rs.Fields("BarreSTECCA").Value = True Then
            ' NumBarra is read again for each branch, and any value outside the fifteen listed
            ' ones shows no barre picture.
            If rs.Fields("NumBarra").Value = 10 Then
                A10.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 11 Then
                A11.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 12 Then
                A12.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 13 Then
                A13.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 14 Then
                A14.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 20 Then
                A20.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 21 Then
                A21.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 22 Then
                A22.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 23 Then
                A23.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 30 Then
                A30.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 31 Then
                A31.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 32 Then
                A32.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 40 Then
                A40.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 41 Then
                A41.Visible = True
            ElseIf rs.Fields("NumBarra").Value = 50 Then
                A50.Visible = True
            End If
        End If
    End Sub
End Class
