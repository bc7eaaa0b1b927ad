''' <summary>
''' О программе: название программы и кнопка, закрывающая окно.
''' </summary>
Public Class Form_about
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field is declared WithEvents so that the Handles clause on OK_Button_Click attaches to
    ''' its Click event. The constructor then adds it to Controls.
    ''' </summary>
    Friend WithEvents OK_Button As New Button With {.Text = "OK", .Location = New Point(170, 80)}

    Public Sub New()
        Me.Text = "О программе"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(420, 120)
        Me.Controls.Add(New Label With {.Text = "GreenSmeta: Разработка технической документации на АСУТП",
                                        .Location = New Point(10, 25), .Size = New Size(400, 40),
                                        .TextAlign = ContentAlignment.MiddleCenter})
        Me.Controls.Add(OK_Button)
        ' With OK_Button as AcceptButton, pressing Enter raises the same Click handler, so the
        ' dialog also closes from the keyboard.
        Me.AcceptButton = OK_Button
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
