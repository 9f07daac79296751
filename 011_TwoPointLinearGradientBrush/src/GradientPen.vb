' Paints a pen whose colour comes from a white-to-black diagonal gradient brush, tracing a border
' and both diagonals. Each repaint rebuilds the brush and pen from the current size and then
' disposes both.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class GradientPen

    Private Sub GradientPen_Paint(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim wid As Integer = Width
        Dim hgt As Integer = Height

        ' Make a gradient brush.
        Dim pen_rect As New Rectangle(0, 0, wid, hgt)
        Dim gradient_brush As New LinearGradientBrush(pen_rect, _
            Color.White, Color.Black, _
            LinearGradientMode.BackwardDiagonal)

        ' Use the gradient brush to make a gradient pen.
        Dim gradient_pen As New Pen(gradient_brush, _
            Math.Min(wid, hgt) / 25)
        ' The pen is a twenty-fifth of the smaller side wide, so 400 by 250 gives 10. Inset keeps
        ' the rectangle's stroke inside its bounds.
        gradient_pen.Alignment = PenAlignment.Inset

        ' Draw something with the gradient pen.
        e.Graphics.DrawRectangle(gradient_pen, 0, 0, wid, hgt)
        e.Graphics.DrawLine(gradient_pen, 0, 0, wid, hgt)
        e.Graphics.DrawLine(gradient_pen, 0, hgt, wid, 0)
        gradient_pen.Dispose()
        gradient_brush.Dispose()
    End Sub
End Class
