''' <summary>
''' A fresh main form for each test, with every setting it reads blank, as on a first start.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Form As New Global.BeltaLin.BeltaLin()
    Friend ReadOnly Settings As Global.BeltaLin.My.MySettings = Global.BeltaLin.My.MySettings.Default

    Protected Sub New()
        For Each name In {"auth_key", "bind_sr_start", "bind_sr_stop", "bind_sr_skip", "bind_sr_volup", "bind_sr_voldown",
                          "bind_custom_1", "bind_custom_2", "bind_custom_3", "bind_custom_4", "bind_custom_5"}
            Settings(name) = ""
        Next
    End Sub

    ''' <summary>Hands a key release to the newest hook's message filter, as Mono's message loop does.</summary>
    Protected Sub ReleaseKey(key As Keys)
        Dim release = Message.Create(Form.Handle, &H101, New IntPtr(key), IntPtr.Zero)
        CType(MessageFilters(MessageFilters.Count - 1), IMessageFilter).PreFilterMessage(release)
    End Sub

    Private Shared ReadOnly Property MessageFilters As ArrayList
        Get
            Return CType(GetType(Application).GetField("message_filters", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ArrayList)
        End Get
    End Property

    ''' <summary>Removes this form's hook and stops its export timer, which the program ends only by exiting.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        MessageFilters.RemoveAt(MessageFilters.Count - 1)
        CType(GetType(Global.BeltaLin.BeltaLin).GetField("aTimer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), Timers.Timer)?.Dispose()
        Form.Dispose()
    End Sub
End Class
