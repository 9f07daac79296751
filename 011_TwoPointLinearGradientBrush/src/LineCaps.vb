' Lists every LineCap value down the form, each name beside a thick gray line with that cap at
' both ends. A thin black line over the same endpoints shows how far each cap reaches past the
' defined segment. The translation builds up from row to row, putting row n at n times two font
' heights.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class LineCaps

    Private Sub LineCaps_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LineCaps_Paint(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim wid As Integer = Width
        Dim hgt As Integer = Height

        ' The thick pen is one font height wide, the same size as the row text.
        Dim thick_pen As New Pen(Color.Gray, Font.Height)
        Dim definition_pen As New Pen(Color.Black)
        Dim solid_brush As Brush = New SolidBrush(Color.Black)

        ' Draw lines with each type of cap.
        For Each cap As LineCap In System.Enum.GetValues( _
            GetType(System.Drawing.Drawing2D.LineCap))
            e.Graphics.DrawString(cap.ToString, Font, solid_brush, _
                Font.Height, Font.Height / 2)

            thick_pen.StartCap = cap
            thick_pen.EndCap = cap
            ' Integer division places the segment from half to three quarters of the width, so a
            ' width of 400 gives 200 to 300.
            e.Graphics.DrawLine(thick_pen, 2 * wid \ 4, Font.Height, _
                3 * wid \ 4, Font.Height)

            ' Draw the line's definition.
            e.Graphics.DrawLine(definition_pen, 2 * wid \ 4, Font.Height, _
                3 * wid \ 4, Font.Height)

            ' Translate down for the next line.
            e.Graphics.TranslateTransform(0, (2 * Font.Height))
        Next cap
        thick_pen.Dispose()
        definition_pen.Dispose()
        solid_brush.Dispose()
    End Sub
End Class
