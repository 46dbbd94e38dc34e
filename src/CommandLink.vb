Imports System.Windows.Forms.VisualStyles

Namespace Global.ButtonExtended

    ''' <summary>
    ''' A command-link button: its Text, and under it in a smaller font the supplemental
    ''' explanation. It is painted in managed code, so it looks the same wherever WinForms runs.
    ''' </summary>
    Public Class CommandLink
        Inherits Button

        ''' <summary>
        ''' Backing field for SupplementalExplaination. It starts as an empty string, so a button
        ''' whose explanation is never set paints only its title.
        ''' </summary>
        Private explanation As String = String.Empty

        Public Property SupplementalExplaination As String
            Get
                Return explanation
            End Get
            Set(value As String)
                explanation = value
                ' Invalidate queues a repaint, so a changed explanation shows without waiting for
                ' something else to redraw the button.
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            ' The themed face is drawn first and both texts over it. When Enabled is False only
            ' the face takes the disabled look, while the text is still drawn in ForeColor.
            ButtonRenderer.DrawButton(pevent.Graphics, ClientRectangle, If(Enabled, PushButtonState.Normal, PushButtonState.Disabled))
            ' Insets 10 px on the left and right and 6 px at the top and bottom. A 200 x 60 client
            ' area gives a 180 x 48 text area at (10, 6).
            Dim textArea As Rectangle = Rectangle.Inflate(ClientRectangle, -10, -6)
            Using titleFont As New Font(Font.FontFamily, Font.Size + 1.0!)
                ' Measured with the same font, size and WordBreak as the DrawText below, so the
                ' height matches the wrapped title lines actually drawn.
                Dim titleHeight As Integer = TextRenderer.MeasureText(pevent.Graphics, Text, titleFont, textArea.Size, TextFormatFlags.WordBreak).Height
                TextRenderer.DrawText(pevent.Graphics, Text, titleFont, textArea, ForeColor, TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
                ' The explanation area starts 2 px below the title and loses that height. A 20 px
                ' title in a 48 px area leaves 26 px starting at Y + 22.
                textArea = New Rectangle(textArea.X, textArea.Y + titleHeight + 2, textArea.Width, textArea.Height - titleHeight - 2)
            End Using
            TextRenderer.DrawText(pevent.Graphics, SupplementalExplaination, Font, textArea, ForeColor, TextFormatFlags.Left Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
        End Sub
    End Class

End Namespace
