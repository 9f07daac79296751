' Fills the form with two tiled path gradient brushes built from one hexagon outline. The second
' copy is shifted right and down and is painted over the first. Both brushes are rebuilt from
' fixed coordinates on each paint and then disposed.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class HexagonGradientBrush

    Private Sub HexagonGradientBrush_Paint(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim wid As Integer = Width
        Dim hgt As Integer = Height

        ' dx is the hexagon's half height: a side of 50 at 60 degrees gives about 43.3.
        Dim dx As Single = 50 * CSng(Math.Sin(Math.PI / 3))

        ' Create a path.
        Dim hexagon_path() As PointF = _
        {New PointF(50, 0), New PointF(75, 0), New PointF(50, 0), _
         New PointF(25, -dx), New PointF(-25, -dx), New PointF(-50, 0), _
         New PointF(-75, 0), New PointF(-50, 0), New PointF(-25, dx), _
         New PointF(25, dx)}

        ' Make a gradient brush from two hexagons.
        Dim lg As New PathGradientBrush(hexagon_path, WrapMode.Tile)
        For i As Integer = 0 To hexagon_path.Length - 1 Step 1
            ' The copy moves 75 right and dx down, where the next hexagon in a honeycomb would
            ' sit.
            hexagon_path(i).X += 75
            hexagon_path(i).Y += dx
        Next i
        Dim tile As New PathGradientBrush(hexagon_path, WrapMode.Tile)

        e.Graphics.FillRectangle(lg, 0, 0, wid, hgt)
        e.Graphics.FillRectangle(tile, 0, 0, wid, hgt)
        lg.Dispose()
        tile.Dispose()
    End Sub
End Class
