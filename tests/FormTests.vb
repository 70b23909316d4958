''' <summary>
''' The jobs of the main form, run through the real form as My.Application opens it.
''' </summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly Form As New Global.BeltaLin.BeltaLin()
    Private ReadOnly Settings As Global.BeltaLin.My.MySettings = Global.BeltaLin.My.MySettings.Default

    Public Sub New()
        ' Every setting the form reads starts blank, as on a first start.
        For Each name In {"auth_key", "bind_sr_start", "bind_sr_stop", "bind_sr_skip", "bind_sr_volup", "bind_sr_voldown",
                          "bind_custom_1", "bind_custom_2", "bind_custom_3", "bind_custom_4", "bind_custom_5"}
            Settings(name) = ""
        Next
    End Sub

    ''' <summary>Hands a key release to the hook's message filter, as Mono's message loop does.</summary>
    Private Sub ReleaseKey(key As Keys)
        Dim release = Message.Create(Form.Handle, &H101, New IntPtr(key), IntPtr.Zero)
        CType(MessageFilters(MessageFilters.Count - 1), IMessageFilter).PreFilterMessage(release)
    End Sub

    Private Shared ReadOnly Property MessageFilters As ArrayList
        Get
            Return CType(GetType(Application).GetField("message_filters", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ArrayList)
        End Get
    End Property

    <Fact>
    Public Sub BindStoresTheReleasedKeyAndDeleteUnbindsIt()
        Form.Show()
        Form.Button3.PerformClick()
        Assert.Equal("Press Key", Form.Button3.Text)
        ReleaseKey(Keys.F5)
        Assert.Equal("F5", Form.Button3.Text)
        Assert.Equal("F5", Settings.bind_sr_start)

        Form.Button3.PerformClick()
        ReleaseKey(Keys.Delete)
        Assert.Equal("Bind key", Form.Button3.Text)
        Assert.Equal("", Settings.bind_sr_start)
    End Sub

    <Fact>
    Public Sub StartShowsTheSavedKeyAndBindings()
        Settings.auth_key = "saved-key"
        Settings.bind_sr_start = "F7"
        Settings.bind_custom_5 = "NumPad3"
        Settings.Save()
        Settings.Reload()

        Form.Show()
        Assert.Equal("saved-key", Form.TextBoxWebAddress.Text)
        Assert.Equal("F7", Form.Button3.Text)
        Assert.Equal("NumPad3", Form.Button11.Text)
        Assert.Equal("Bind Key", Form.Button4.Text)
        Assert.Equal("https://tools.daltalor.tv/app/unloggued.php?v=3.0", Form.GeckoWebBrowser1.Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MessageFilters.RemoveAt(MessageFilters.Count - 1)
        Form.Dispose()
    End Sub
End Class
