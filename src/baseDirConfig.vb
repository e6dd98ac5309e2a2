''' <summary>
''' Client Settings dialog for My.Settings.ServerBaseDirectory.
''' </summary>
Public Class baseDirConfig

    Private Sub baseDirConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Show the current base directory
        TextBox1.Text = My.Settings.ServerBaseDirectory
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Save the new base directory
        My.Settings.ServerBaseDirectory = TextBox1.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Close without saving
        Me.Close()
    End Sub
End Class
