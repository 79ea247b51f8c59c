' Stand-in for the Visual Basic PowerPacks shapes (Microsoft.VisualBasic.PowerPacks):
' ShapeContainer and LineShape, with only the members the program uses.

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name() As String
        Friend MustOverride Sub Disegna(ByVal g As Graphics, ByVal Origine As Point)
    End Class

    ''' <summary>A line from (X1, Y1) to (X2, Y2), in the container's coordinates.</summary>
    Public Class LineShape
        Inherits Shape
        Public Property X1() As Integer
        Public Property Y1() As Integer
        Public Property X2() As Integer
        Public Property Y2() As Integer

        Friend Overrides Sub Disegna(ByVal g As Graphics, ByVal Origine As Point)
            Using Penna As New Pen(SystemColors.WindowText, 1)
                g.DrawLine(Penna, Origine.X + X1, Origine.Y + Y1, Origine.X + X2, Origine.Y + Y2)
            End Using
        End Sub
    End Class

    ''' <summary>Holds the shapes. It stays hidden so it neither covers nor catches the mouse over
    ''' the controls under it; its shapes are painted on its parent's surface, behind the parent's
    ''' controls, as the original container did.</summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes() As New List(Of Shape)
        Private Genitore As Control

        Public Sub New()
            Visible = False
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If Genitore IsNot Nothing Then RemoveHandler Genitore.Paint, AddressOf Dipingi
            Genitore = Parent
            If Genitore IsNot Nothing Then
                AddHandler Genitore.Paint, AddressOf Dipingi
                Genitore.Invalidate()
            End If
        End Sub

        Private Sub Dipingi(ByVal sender As Object, ByVal e As PaintEventArgs)
            For Each s As Shape In Shapes
                s.Disegna(e.Graphics, Location)
            Next
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Genitore IsNot Nothing Then RemoveHandler Genitore.Paint, AddressOf Dipingi
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
