''' <summary>
''' Connect, the 5-second export and the bound actions, through the real form, against the channel
''' API stand-in, with the current directory a new temporary folder.
''' </summary>
Public Class ChannelApiTests
    Inherits FormTest
    Implements IClassFixture(Of ChannelApiFixture)

    ' One 5-second tick and its fetch.
    Private Const Tick As Integer = 8
    Private ReadOnly Api As ChannelApiFixture

    Public Sub New(api As ChannelApiFixture)
        Me.Api = api
        Settings("api_url") = api.Url & "v2/"
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Form.Show()
    End Sub

    Private Sub Connect(key As String)
        Form.TextBoxAppKey.Text = key
        Form.ButtonGet.PerformClick()
    End Sub

    Private Shared Function Exported(table As String, column As String) As String
        Dim file = "live_textes/" & table & "/daltalor_" & column & ".txt"
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), Nothing)
    End Function

    <Fact>
    Public Sub ConnectExportsTheChannelDatas()
        Connect("connect-key")
        Assert.Equal("connect-key", Settings.auth_key)
        Assert.Equal("https://tools.daltalor.tv/app/loggin.php?key=connect-key", Form.GeckoWebBrowser1.Text)

        ' daltalor_app is the last table written.
        Assert.True(ChannelApiFixture.WaitFor(Function() Exported("daltalor_app", "custom_5") = "0", Tick))
        Assert.Equal("connect-key", Exported("datas", "key"))
        Assert.Equal("false", Exported("song_request", "playing"))
        Assert.Equal("50", Exported("song_request", "volume"))
        Assert.Empty(Directory.GetFiles("live_textes", "daltalor_datas_Id.txt", SearchOption.AllDirectories))
    End Sub

    <Fact>
    Public Sub BoundKeysSendTheirActions()
        Settings.bind_sr_volup = "F9"
        Settings.bind_custom_2 = "F10"
        Connect("action-key")
        ReleaseKey(Keys.F9)
        ReleaseKey(Keys.F10)
        ReleaseKey(Keys.F10)

        Assert.True(ChannelApiFixture.WaitFor(Function() Exported("daltalor_app", "custom_2") = "2", Tick))
        Assert.Equal("60", Exported("song_request", "volume"))
        Assert.Equal("0", Exported("daltalor_app", "custom_1"))
    End Sub

    <Fact>
    Public Sub ABlankOrUnknownKeyWritesNothing()
        Dim before = Api.Lines.Count
        Connect("   ")
        Assert.False(ChannelApiFixture.WaitFor(Function() Api.Lines.Count > before, Tick))
        Assert.False(Directory.Exists("live_textes"))

        ' Each tick asks again, and a failed one leaves the form running.
        Connect("unknown-key")
        Assert.True(ChannelApiFixture.WaitFor(Function() Api.Lines.FindAll(Function(line) line = "GET /v2/unknown-key/channel_datas.xml 404").Count = 2, 2 * Tick))
        Assert.False(Directory.Exists("live_textes"))
        Assert.False(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AFailedWriteLeavesTheLaterTicksRunning()
        ' A folder where the key's file goes makes the first write of each tick fail.
        Directory.CreateDirectory("live_textes/datas/daltalor_key.txt")
        Dim before = Api.Lines.Count
        Connect("connect-key")
        Assert.True(ChannelApiFixture.WaitFor(Function() Api.Lines.Skip(before).Count(Function(line) line = "GET /v2/connect-key/channel_datas.xml 200") = 3, 3 * Tick))
        Directory.Delete("live_textes/datas/daltalor_key.txt")
        Assert.True(ChannelApiFixture.WaitFor(Function() Exported("datas", "key") = "connect-key", Tick))
    End Sub
End Class
