Imports System.Reflection

Public Class MenuTest
    Private Shared Function Campo(ByVal f As Object, ByVal nome As String) As Object
        Return f.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    <Fact>
    Public Sub MenuSiApreSulDatabase()
        Dim dir As String = Cartella.Nuova()
        Using f As New Menu()
            f.Show()
            Assert.StartsWith("Menu  Release del", f.Text)
            Assert.True(f.ScritturaFileHTMLPDFToolStripMenuItem.Visible)
            Dim attesi As Integer = CInt(Cartella.Sqlite(dir & "/Chitarra.db", "SELECT COUNT(*) FROM Accordi WHERE Nota<>'' AND Tono<>'' AND Capotasto<>'';"))
            Assert.True(attesi > 0)
            Assert.Equal(attesi, CInt(Campo(f, "RsCecord").RecordCount))
        End Using
    End Sub
End Class
