' Stands in for the clinic vendor's library: csBar, the progress window of pelnodexModCommon.
Namespace pelnodexModCommon
    Public Class csBar
        Inherits Form

        Private ReadOnly bar As New ProgressBar With {.Dock = DockStyle.Bottom}
        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New(title As String)
            Text = title
            FormBorderStyle = FormBorderStyle.FixedDialog
            ControlBox = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(400, 80)
            Controls.AddRange({lbl, bar})
        End Sub

        ''' <summary>Shows count of total with text; doEvents lets the window paint.</summary>
        Public Sub Progress(count As Integer, total As Integer, text As String, doEvents As Boolean)
            bar.Maximum = total
            bar.Value = count
            lbl.Text = text
            If doEvents Then Application.DoEvents()
        End Sub
    End Class
End Namespace
