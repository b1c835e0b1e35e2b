' Draws a progress bar itself: a gray gradient background, a green gradient bar sized to Value, a
' translucent white highlight over the bar's top third, and a centered percentage label. The
' constructor enables user painting, and the Paint handler Grafik then replaces the native
' drawing.
Imports System.Drawing.Drawing2D
Imports System.Drawing

Public Class sscProgressBar
    Inherits ProgressBar

    Public Sub New()
        ' Without UserPaint the native progress bar does the drawing and Grafik is not raised.
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' Drawing to an off-screen buffer keeps the repaint on each value change from flickering.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Private Sub Grafik(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality

        Dim Höhe As Integer = Me.ClientRectangle.Height
        Dim Breite As Integer = Me.ClientRectangle.Width
        Dim Differenz As Integer = Me.Maximum - Me.Minimum
        ' Uses floating division, then rounds: width 200, range 50..150 and value 90 give 200 / 100
        ' * 40 = 80 pixels. An empty range draws no bar.
        Dim ValueInPixel As Integer = If(Differenz = 0, 0, Breite / Differenz * (Me.Value - Me.Minimum))

        Dim Bar As LinearGradientBrush
        Dim Highlight As LinearGradientBrush
        Dim Background As LinearGradientBrush

        Dim Darker As Color = Color.DimGray
        Dim Dark As Color = Color.DarkGray

        Dim Light As Color = Color.Lime
        Dim Lighter As Color = Color.Green

        Dim HighlightLight As Color = Color.FromArgb(100, 255, 255, 255)
        Dim HighlightDarker As Color = Color.FromArgb(40, 255, 255, 255)

        ' All three gradients run vertically over the full height, so only the upper third of the
        ' highlight's fade shows in its shorter rectangle.
        Background = New LinearGradientBrush(New Point(0, 0), New Point(0, Höhe), Darker, Dark)
        Bar = New LinearGradientBrush(New Point(0, 0), New Point(0, Höhe), Light, Lighter)
        Highlight = New LinearGradientBrush(New Point(0, 0), New Point(0, Höhe), HighlightLight, HighlightDarker)

        ' Painted in this order so the bar covers the background and the highlight covers the bar.
        e.Graphics.FillRectangle(Background, 0, 0, Breite, Höhe)
        e.Graphics.FillRectangle(Bar, 0, 0, ValueInPixel, Höhe)
        e.Graphics.FillRectangle(Highlight, 0, 0, ValueInPixel, Höhe \ 3)

        ' A value of 90 in the range 50..150 shows "40%".
        Dim TextValue As String = If(Differenz = 0, 0, CInt((Me.Value - Me.Minimum) / Differenz * 100)).ToString & "%"
        Dim TextFont As New Font(FontFamily.GenericSerif.Name, 11.75)
        Dim TextValueSize As Drawing.SizeF = e.Graphics.MeasureString(TextValue, TextFont)

        ' Subtracting half the measured text size from the control's midpoint centers the label.
        e.Graphics.DrawString(TextValue, TextFont, Brushes.Black, New PointF(Me.Width / 2 - TextValueSize.Width / 2, Me.Height / 2 - TextValueSize.Height / 2))

        ' The font and brushes are created on every paint, so they are released here each time.
        TextFont.Dispose()
        Background.Dispose()
        Bar.Dispose()
        Highlight.Dispose()
    End Sub

End Class
