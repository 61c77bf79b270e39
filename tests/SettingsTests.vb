Public Class SettingsTests

    <Fact>
    Public Sub ChangeInTheMainFormIsSavedWhenItCloses()
        Dim form = My.MyProject.Forms.Form1
        Dim value As Boolean
        AddHandler form.Shown, Sub()
                                   Dim settings = CType(form.Controls(0), PropertyGrid).SelectedObject
                                   value = Not settings.StartWithWindows
                                   settings.StartWithWindows = value
                                   form.Close()
                               End Sub
        My.MyApplication.Main({})
        Assert.Equal(value, New My.MySettings().StartWithWindows)
    End Sub
End Class
