''' <summary>
''' Заставка: название программы на простой форме без рамки, пока загружается Form_estimates.
''' </summary>
Public Class splashgs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form is built entirely in this constructor, with no border and no taskbar button.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.Size = New Size(420, 160)
        ' FromArgb with three arguments gives an opaque color, alpha 255.
        Me.BackColor = Color.FromArgb(60, 179, 112)
        ' Docked to fill, the label keeps the title centred in the 420 by 160 form.
        Me.Controls.Add(New Label With {.Text = "GreenSmeta", .Dock = DockStyle.Fill,
                                        .TextAlign = ContentAlignment.MiddleCenter, .ForeColor = Color.White,
                                        .Font = New Font("Microsoft Sans Serif", 26.0!)})
    End Sub
End Class
