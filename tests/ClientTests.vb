''' <summary>
''' What the client does, through Form1 as My.Application makes it. Each test starts from a client with no
''' saved settings and the PresPlan Server stand-in answering at port 18080, set through the client's
''' own settings.
''' </summary>
Public Class ClientTests
    Implements IDisposable

    ''' <summary>
    ''' Port the test server listens on; the constructor also writes it into the client's ServerPort
    ''' setting, so client and server meet on it.
    ''' </summary>
    Const TestPort As String = "18080"
    ''' <summary>
    ''' The field initializer starts the listener before the constructor body runs, so each test
    ''' instance gets its own server on this port with base directory /dev, and Dispose stops it
    ''' again.
    ''' </summary>
    Private ReadOnly server As Net.HttpListener = PresPlanServer.PresPlanServer.Start(TestPort, "/dev")

    Public Sub New()
        ' Mono keeps the saved settings in (local application data)/(company)/PresPlan.Tests_.../user.config
        For Each saved In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories)
            ' Only files whose path contains PresPlan.Tests are deleted, so user.config files of
            ' other programs in the same folder stay.
            If saved.Contains("PresPlan.Tests") Then IO.File.Delete(saved)
        Next
        ' Reload drops values still held in memory from an earlier test, so the client starts from
        ' the defaults.
        PresPlan.My.Settings.Reload()
        ' Set in memory only, not saved, so every test points the client at the test server.
        PresPlan.My.Settings.ServerPort = TestPort
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping makes GetContext in Serve throw while IsListening is false, which ends the
        ' serving thread.
        server.Stop()
    End Sub

    ''' <summary>Makes and shows the main form as the program does; shown gets the messages that it shows.</summary>
    Private Shared Function StartClient(Optional ByRef shown As List(Of String) = Nothing) As PresPlan.Form1
        Dim app As New PresPlan.My.MyApplication()
        Dim base As Type = GetType(ApplicationServices.WindowsFormsApplicationBase)
        ' OnCreateMainForm and MainForm are protected members of WindowsFormsApplicationBase;
        ' reaching them by reflection builds Form1 as the program does without entering Run's
        ' message loop.
        base.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form = CType(base.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), PresPlan.Form1)
        ' Show runs inside Messages, so any message box the form opens while loading is recorded
        ' and closed instead of blocking the test.
        shown = Messages(AddressOf form.Show)
        Return form
    End Function

    ''' <summary>Runs action; a timer hands each modal window that opens meanwhile to answer.</summary>
    Private Shared Sub WhileModal(action As Action, answer As Action(Of Form))
        ' A modal window runs its own message loop, so this timer keeps ticking every 50 ms while
        ' action is blocked in ShowDialog or a message box.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' ToList copies the windows first, because answer may close
                                       ' them and change OpenForms during the loop.
                                       For Each window In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                                           answer(window)
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>Runs action and returns the text of each message box that it shows, closing it.</summary>
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        WhileModal(action, Sub(box)
                               ' The message text is read from msgbox_text, a non-public field of
                               ' the message box form.
                               texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                               box.Close()
                           End Sub)
        Return texts
    End Function

    ''' <summary>Clicks item; in the dialog that opens, returns the text shown, types text and clicks button.</summary>
    Private Shared Function Answer(item As ToolStripItem, text As String, button As String) As String
        Dim shown As String = Nothing
        WhileModal(AddressOf item.PerformClick, Sub(dialog)
                                                    ' The text box is read before it is overwritten, so
                                                    ' the result is what the dialog loaded from the
                                                    ' settings.
                                                    shown = dialog.Controls("TextBox1").Text
                                                    dialog.Controls("TextBox1").Text = text
                                                    ' button names the control to click: Button1 saves
                                                    ' and closes, Button2 closes without saving.
                                                    CType(dialog.Controls(button), Button).PerformClick()
                                                End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub StartShowsTheMainWindowWithItsMenusAndToolbar()
        Dim shown As List(Of String) = Nothing
        Using form = StartClient(shown)
            ' No message box appears when the server answers at start.
            Assert.Empty(shown)
            Assert.Equal({"PresPlan", "Client Settings", "Help"}, form.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            Assert.Equal({"Add Vehicle", "View Vehicles"}, form.ToolStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            ' Every toolbar button's image must be 16 by 16.
            Assert.All(form.ToolStrip1.Items.Cast(Of ToolStripItem)(), Sub(button) Assert.Equal(New Drawing.Size(16, 16), button.Image.Size))
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutTheServerShowsCannotConnect()
        ' Each pair makes one setting wrong while the other stays right; the old value is put back
        ' at the end, so the next pair changes only its own setting.
        For Each wrong In {("ServerPort", "18081"), ("ServerAddress", "127.0.0.1")}
            Dim right = PresPlan.My.Settings(wrong.Item1)
            PresPlan.My.Settings(wrong.Item1) = wrong.Item2
            Dim shown As List(Of String) = Nothing
            StartClient(shown).Dispose()
            Assert.Equal({"Cannot connect to PresPlan Server. Please check your configuration settings."}, shown)
            PresPlan.My.Settings(wrong.Item1) = right
        Next
    End Sub

    ''' <summary>Mono's WebBrowser has no engine: Navigate only clears its documentReady flag, which is
    ''' all that shows here that a page was asked for.</summary>
    <Fact>
    Public Sub EveryPageItemOpensAPage()
        Using form = StartClient()
            Dim ready = GetType(WebBrowserBase).GetField("documentReady", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' Each menu item and toolbar button that should open a page is checked, toolbar
            ' buttons beside their matching menu items.
            For Each item As ToolStripItem In {form.HomeToolStripMenuItem, form.PresPlanToolStripMenuItem1,
                    form.AddVehicleToolStripMenuItem, form.ToolStripButton1, form.ViewVehiclesToolStripMenuItem, form.ToolStripButton2,
                    form.AddPartsToolStripMenuItem, form.ViewPartsToolStripMenuItem, form.AddToToDoToolStripMenuItem, form.ViewToDoListToolStripMenuItem,
                    form.ViewUpcomingEventsToolStripMenuItem, form.AddAnEventToTheEventDiaryToolStripMenuItem, form.ViewEventDiaryToolStripMenuItem}
                ' Set to True before each click, so a False afterwards can only come from that
                ' click's Navigate.
                ready.SetValue(form.WebBrowser1, True)
                item.PerformClick()
                Assert.False(CBool(ready.GetValue(form.WebBrowser1)), item.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AboutTheClientShowsItsNameVersionAndCopyright()
        Using form = StartClient()
            ' The About item must show exactly one message box, whose three lines are joined by
            ' vbNewLine.
            Assert.Equal({"PresPlan Windows Client" + vbNewLine + "Version 1.0" + vbNewLine + "Copyright 2020 ValbeRio"},
                         Messages(AddressOf form.WindowsClientToolStripMenuItem.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub ClientSettingsSaveForTheNextPageAndARestartAndCancelChangesNothing()
        Using form = StartClient()
            ' Each tuple holds the menu item, the setting name, the Form1 field holding the value
            ' in use, the value expected now and the value to type.
            For Each setting In {(form.PortToolStripMenuItem, "ServerPort", "serverPort", TestPort, "8080"),
                                 (form.BaseDirectoryToolStripMenuItem, "ServerBaseDirectory", "serverBaseDir", "/dev", "/live"),
                                 (form.ServerAddressToolStripMenuItem, "ServerAddress", "serverAddress", "http://127.0.0.1", "http://localhost")}
                Dim name = setting.Item2, field = setting.Item3, current = setting.Item4, saved = setting.Item5
                ' Cancelling first must leave both the setting and the form's field at the current
                ' value.
                Assert.Equal(current, Answer(setting.Item1, saved, "Button2"))
                Assert.Equal(current, PresPlan.My.Settings(name))
                Assert.Equal(current, CallByName(form, field, CallType.Get))
                ' Saving still shows the unchanged value, because cancel saved nothing; afterwards
                ' the form's field must already hold the typed value for the next page.
                Assert.Equal(current, Answer(setting.Item1, saved, "Button1"))
                Assert.Equal(saved, CallByName(form, field, CallType.Get))
                ' Reload reads the stored settings again, as a restart would, so the equality
                ' shows Save wrote the value.
                PresPlan.My.Settings.Reload()
                Assert.Equal(saved, PresPlan.My.Settings(name))
            Next
        End Using
    End Sub
End Class
