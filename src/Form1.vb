''' <summary>
''' Main window. Every page is the server's app.php, selected by the p query value and shown in
''' WebBrowser1.
''' </summary>
Public Class Form1

    Dim appPath As String = Application.StartupPath
    ''' <summary>
    ''' These three values are read from My.Settings when the form is created, and each again after
    ''' its Client Settings dialog closes. Every URL below uses these fields.
    ''' </summary>
    Public serverPort As String = My.Settings.ServerPort
    Public serverBaseDir As String = My.Settings.ServerBaseDirectory
    Public serverAddress As String = My.Settings.ServerAddress

    Private Sub WindowsClientToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WindowsClientToolStripMenuItem.Click
        ' The version shown here is fixed text and must be updated by hand.
        MsgBox("PresPlan Windows Client" + vbNewLine + "Version 1.0" + vbNewLine + "Copyright 2020 ValbeRio")
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Navigate to app home page
        Try
            WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=menu")
            ' Navigate returns once loading has started, so ask the server for the page as well
            Net.WebRequest.Create(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=menu").GetResponse().Close()
        Catch
            MsgBox("Cannot connect to PresPlan Server. Please check your configuration settings.")
        End Try
    End Sub

    Private Sub HomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem.Click
        ' Navigate to app home page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=menu")
    End Sub

    Private Sub PresPlanToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PresPlanToolStripMenuItem1.Click
        ' Navigate to the about section
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=about")
    End Sub

    Private Sub VehiclesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VehiclesToolStripMenuItem.Click

    End Sub

    Private Sub ClientCFGToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes, and the URL field is reread here afterwards.
    ''' </summary>
    Private Sub PortToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortToolStripMenuItem.Click
        ' Show the port settings dialog
        portConfig.ShowDialog()
        serverPort = My.Settings.ServerPort
    End Sub

    Private Sub BaseDirectoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BaseDirectoryToolStripMenuItem.Click
        ' Show the base directory settings dialog
        baseDirConfig.ShowDialog()
        serverBaseDir = My.Settings.ServerBaseDirectory
    End Sub

    Private Sub ServerAddressToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServerAddressToolStripMenuItem.Click
        ' Show the server address settings dialog
        serverAddrConfig.ShowDialog()
        serverAddress = My.Settings.ServerAddress
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click

    End Sub

    Private Sub AddVehicleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddVehicleToolStripMenuItem.Click
        ' Display add vehicle form
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=vehicles/addform")
    End Sub

    Private Sub ViewVehiclesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewVehiclesToolStripMenuItem.Click
        ' Display vehicle view page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=vehicles/view")
    End Sub

    Private Sub AddPartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddPartsToolStripMenuItem.Click
        ' Display add parts form
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=parts/addform")
    End Sub

    Private Sub ViewPartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewPartsToolStripMenuItem.Click
        ' Display view parts page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=parts/view")
    End Sub

    Private Sub AddToToDoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToToDoToolStripMenuItem.Click
        ' Display add a to do page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=todo/addform")
    End Sub

    Private Sub ViewToDoListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewToDoListToolStripMenuItem.Click
        ' Display view to do list page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=todo/view")
    End Sub

    Private Sub ViewUpcomingEventsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewUpcomingEventsToolStripMenuItem.Click
        ' Display upcoming events page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=events/web")
    End Sub

    Private Sub AddAnEventToTheEventDiaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddAnEventToTheEventDiaryToolStripMenuItem.Click
        ' Display add event to the event diary page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=events/addform")
    End Sub

    Private Sub ViewEventDiaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewEventDiaryToolStripMenuItem.Click
        ' Display view the event diary page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=events/view")
    End Sub

    ''' <summary>
    ''' The toolbar buttons repeat the Add Vehicle and View Vehicles menu URLs, so change both
    ''' places together.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Display add vehicle form
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=vehicles/addform")
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Display vehicle view page
        WebBrowser1.Navigate(serverAddress + ":" + serverPort + serverBaseDir + "\app.php?p=vehicles/view")
    End Sub
End Class
