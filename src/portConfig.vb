''' <summary>
''' Client Settings dialog for My.Settings.ServerPort.
''' </summary>
Public Class portConfig

    Private Sub portConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Show the current port
        TextBox1.Text = My.Settings.ServerPort
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Save the new port
        My.Settings.ServerPort = TextBox1.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Close without saving
        Me.Close()
    End Sub
End Class
