''' <summary>
''' Binding keys and starting, through the real form as My.Application opens it.
''' </summary>
Public Class FormTests
    Inherits FormTest

    <Fact>
    Public Sub BindStoresTheReleasedKeyAndDeleteUnbindsIt()
        Form.Show()
        ' The click puts Button3 into waiting for a key, so the next release is taken as its
        ' binding rather than as an action.
        Form.Button3.PerformClick()
        Assert.Equal("Press Key", Form.Button3.Text)
        ReleaseKey(Keys.F5)
        Assert.Equal("F5", Form.Button3.Text)
        Assert.Equal("F5", Settings.bind_sr_start)

        Form.Button3.PerformClick()
        ' Delete, released while waiting, unbinds instead of binding, which clears the stored
        ' setting.
        ReleaseKey(Keys.Delete)
        Assert.Equal("Bind key", Form.Button3.Text)
        Assert.Equal("", Settings.bind_sr_start)
    End Sub

    <Fact>
    Public Sub StartShowsTheSavedKeyAndBindings()
        Settings.auth_key = "saved-key"
        Settings.bind_sr_start = "F7"
        Settings.bind_custom_5 = "NumPad3"
        ' Saving and reloading leaves the form only the stored values to read, as on a real start.
        Settings.Save()
        Settings.Reload()

        Form.Show()
        Assert.Equal("saved-key", Form.TextBoxAppKey.Text)
        Assert.Equal("F7", Form.Button3.Text)
        Assert.Equal("NumPad3", Form.Button11.Text)
        ' Button4's binding was blanked by FormTest, so it keeps its default text.
        Assert.Equal("Bind Key", Form.Button4.Text)
        Assert.Equal("https://tools.daltalor.tv/app/unloggued.php?v=3.0", Form.GeckoWebBrowser1.Text)
    End Sub
End Class
