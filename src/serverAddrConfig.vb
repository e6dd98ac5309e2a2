''' <summary>
''' Client Settings dialog for My.Settings.ServerAddress.
''' </summary>
Public Class serverAddrConfig

    Private Sub serverAddrConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Show the current server address
        TextBox1.Text = My.Settings.ServerAddress
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Save the new server address
        My.Settings.ServerAddress = TextBox1.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Close without saving
        Me.Close()
    End Sub
End Class
