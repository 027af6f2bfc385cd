Imports MessengerDotNet
Imports Multi_Messenger_Presence

' Drives the real Main form with the real settings, resources and the MessengerDotNet stand-in,
' whose standard output shows what was published.
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Every test shares one settings object, and the constructor resets it, so values a test sets
    ''' before Open are the ones the form reads when it is shown.
    ''' </summary>
    Private ReadOnly Settings As Multi_Messenger_Presence.My.MySettings = Multi_Messenger_Presence.My.Settings
    Private ReadOnly Output As New StringWriter
    ''' <summary>
    ''' Holds every process a test starts, so that Dispose can kill them all.
    ''' </summary>
    Private ReadOnly Sleepers As New List(Of Process)
    Private ReadOnly Title As String
    Private Form As Main

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and disposes it afterwards, so each
    ''' test starts from these settings and one running sleep process.
    ''' </summary>
    Public Sub New()
        Sleepers.Add(Process.Start("sleep", "60"))
        ' The title is read through a second Process object for the same id, and every expected
        ' status line is built from it.
        Title = Process.GetProcessById(Sleepers(0).Id).MainWindowTitle
        Settings.ProcessName = "sleep"
        Settings.Conditional = ""
        Settings.StatusFormat = "{window_title} / {process_name}"
        Settings.TitleSeparator = "-"
        Settings.ActivityType = MessengerActivityType.Music
        Settings.Enabled = True
    End Sub

    Private Sub Open()
        Form = New Main
        ' The redirect comes after construction but before Show, so lines written while the form
        ' is shown are captured; the first test expects "Games off" from that alone.
        Console.SetOut(Output)
        Form.Show()
    End Sub

    Private Shared Sub Raise(target As Object, method As String)
        ' Calls a protected On* handler by reflection with empty EventArgs, standing in for a real
        ' click, tick or drop-down; a handler that does not exist makes Invoke fail on Nothing.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Private Sub Tick()
        ' Clearing first makes Published return only what this tick and any later clicks write.
        Output.GetStringBuilder().Clear()
        Raise(Form.Timer1, "OnTick")
    End Sub

    Private Function Published() As String()
        ' Keeps only the two shapes SetActivity writes, such as "Music on: t / sleep" and "Games
        ' off".
        Return Output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.Contains(" on") Or l.Contains(" off")).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form?.Dispose()
        Sleepers.ForEach(Sub(p) p.Kill())
        ' Gives the console back a writer on real standard output, with AutoFlush so nothing waits
        ' in a buffer.
        Console.SetOut(New StreamWriter(Console.OpenStandardOutput()) With {.AutoFlush = True})
    End Sub

    <Fact>
    Public Sub StartLoadsSavedSettingsBeforeTheFirstTick()
        Settings.Conditional = Title
        Settings.TitleSeparator = "|"
        Settings.ActivityType = MessengerActivityType.Games
        Settings.Enabled = False
        Open()
        Assert.Equal({"sleep", Title, "{window_title} / {process_name}", "|"}, {Form.ProcessName.Text, Form.Conditional.Text, Form.StatusFormat.Text, Form.TitleSeparator.Text})
        Assert.True(Form.RadGames.Checked)
        Assert.False(Form.ActivityEnabled.Checked)
        Assert.Equal(Title & " / sleep", Form.Status.Text)
        Assert.Equal({"Games off"}, Published())
    End Sub

    <Fact>
    Public Sub StatusLineSplitsTheTitleIntoTheFormat()
        ' The separator is the title's second character, so the split gives at least two parts;
        ' for a title "a:b", ":" gives "a" and "b", and the expected status is "b|a|sleep|a:b".
        Dim separator = Title(1)
        Dim parts = Title.Split(separator)
        Settings.TitleSeparator = separator
        Settings.StatusFormat = "{1}|{0}|{process_name}|{window_title}"
        ' The upper-cased conditional still has to give a status that is built and not italic.
        Settings.Conditional = Title.ToUpper()
        Open()
        Tick()
        Assert.Equal(parts(1).Trim() & "|" & parts(0).Trim() & "|sleep|" & Title, Form.Status.Text)
        Assert.False(Form.Status.Font.Italic)
    End Sub

    <Fact>
    Public Sub PublishSendsTheStatusWithTheChosenType()
        Open()
        ' Each radio button is paired with the type name SetActivity prints; Music comes last so
        ' that it is picked after another type.
        For Each pick In {(Form.RadGames, "Games"), (Form.RadOffice, "Office"), (Form.RadMusic, "Music")}
            pick.Item1.PerformClick()
            Tick()
            Assert.Equal(pick.Item2 & " on: " & Title & " / sleep", Published().Last())
        Next
    End Sub

    <Fact>
    Public Sub OnlyTheFormattedStatusOfOneWindowIsPublishedWhenSeveralRun()
        Sleepers.Add(Process.Start("sleep", "60"))
        Settings.StatusFormat = "{1} - {0}"
        Settings.TitleSeparator = Title(1)
        Open()
        Tick()
        Tick()
        ' With two sleep windows, every line published over two ticks must equal the single status
        ' shown, and never a mix of windows.
        Assert.All(Published(), Sub(line) Assert.Equal("Music on: " & Form.Status.Text, line))
        Assert.NotEqual(Title, Form.Status.Text)
    End Sub

    <Fact>
    Public Sub ClickingTheStatePictureSwitchesPublishingOffAndOn()
        Open()
        Tick()
        ' The first click switches publishing off and marks the form title; the second switches it
        ' on again and republishes the status.
        Raise(Form.PictureBox1, "OnClick")
        Assert.Equal("Multi Messenger Presence (off)", Form.Text)
        Assert.Equal("Music off", Published().Last())
        Raise(Form.PictureBox1, "OnClick")
        Assert.Equal("Multi Messenger Presence", Form.Text)
        Assert.Equal("Music on: " & Title & " / sleep", Published().Last())
    End Sub

    <Fact>
    Public Sub StatusIsClearedWithoutAPassingWindowAndNothingIsPublishedWhileOff()
        Open()
        Form.ProcessName.Text = "no-such-process"
        Tick()
        Assert.Equal("no-such-process is not running", Form.Status.Text)
        Assert.Equal({"Music off"}, Published())
        Form.ProcessName.Text = "sleep"
        Tick()
        ' A conditional that the title does not match leaves the raw title as the status and keeps
        ' publishing off.
        Form.Conditional.Text = Title & "x"
        Tick()
        Assert.Equal(Title, Form.Status.Text)
        Assert.Equal({"Music off"}, Published())
        Form.Conditional.Text = ""
        ' Once the activity box is unchecked, a tick writes nothing at all.
        Form.ActivityEnabled.Checked = False
        Tick()
        Assert.Empty(Published())
    End Sub

    <Fact>
    Public Sub ProcessListNamesRunningWindowsOnce()
        Sleepers.Add(Process.Start("sleep", "60"))
        Open()
        ' Opening the drop-down fills the list, and two sleep processes must still give one entry.
        Raise(Form.ProcessName, "OnDropDown")
        Dim names = Form.ProcessName.Items.Cast(Of String)()
        Assert.Equal(1, names.Count(Function(n) n = "sleep"))
        Assert.Equal(names.Distinct().Count(), names.Count())
    End Sub

    <Fact>
    Public Sub HideHidesTheWindowAndTheTrayIconShowsIt()
        Open()
        Form.Button1.PerformClick()
        Assert.False(Form.Visible)
        Raise(Form.NotifyIcon1, "OnClick")
        Assert.True(Form.Visible)
        Assert.False(Form.TopMost)
    End Sub

    <Fact>
    Public Sub DefaultsRestoresTheDesignerValues()
        Open()
        Form.TitleSeparator.Text = ":"
        Form.RadOffice.PerformClick()
        Form.ActivityEnabled.Checked = False
        ' Button2 restores the designer values; the expected "Spotify", "{1} - {0}" and "-" come
        ' from them.
        Form.Button2.PerformClick()
        Assert.Equal({"Spotify", "{1} - {0}", "-"}, {Form.ProcessName.Text, Form.StatusFormat.Text, Form.TitleSeparator.Text})
        ' Mono's settings provider trims the spaces of " - " when Reset reads the settings back.
        Assert.Equal("-", Form.Conditional.Text.Trim())
        Assert.True(Form.RadMusic.Checked)
        Assert.True(Form.ActivityEnabled.Checked)
    End Sub

    <Fact>
    Public Sub ClosingStoresTheFieldsAndClearsTheStatus()
        Open()
        Form.ProcessName.Text = "other"
        Form.Conditional.Text = "c"
        Form.StatusFormat.Text = "{0}"
        Form.TitleSeparator.Text = ":"
        Form.RadOffice.PerformClick()
        Form.ActivityEnabled.Checked = False
        ' Closing must write every field back into the settings and publish "off" with the type
        ' that is picked.
        Form.Close()
        Assert.Equal({"other", "c", "{0}", ":"}, {Settings.ProcessName, Settings.Conditional, Settings.StatusFormat, Settings.TitleSeparator})
        Assert.Equal(MessengerActivityType.Office, Settings.ActivityType)
        Assert.False(Settings.Enabled)
        Assert.Equal("Office off", Published().Last())
    End Sub
End Class
