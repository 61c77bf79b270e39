''' <summary>
''' Checks that settings persist across instances: a grid edit survives the application's exit, and
''' saving one changed value still stores the others.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub ChangeInTheMainFormIsSavedWhenItCloses()
        Dim form = My.MyProject.Forms.Form1
        Dim value As Boolean
        AddHandler form.Shown, Sub()
                                   Dim settings = CType(form.Controls(0), PropertyGrid).SelectedObject
                                   ' Inverting the stored value guarantees a real change whatever
                                   ' the previous run left.
                                   value = Not settings.StartWithWindows
                                   settings.StartWithWindows = value
                                   form.Close()
                               End Sub
        My.MyApplication.Main({})
        Assert.Equal(value, New My.MySettings().StartWithWindows)
    End Sub

    <Fact>
    Public Sub SaveKeepsUntouchedSettingsAtTheirDefaults()
        My.Settings.HotkeyChar = "K"
        My.Settings.Save()
        Dim fresh As New My.MySettings()
        Assert.Equal("K", fresh.HotkeyChar)
        ' HotKeyControl was never assigned, so this checks the save still kept its default.
        Assert.Equal("Alt", fresh.HotKeyControl)
    End Sub
End Class
