' The main window's start, end and About window (jobs 1, 9, 10, 11, 12).
Public Class WindowTests

    <Fact>
    Sub StartOpensForm1AndConnects()
        Dim board = NewBoard()
        Dim app = My.MyProject.Application
        ' OnCreateMainForm is called through reflection to build the main form as start-up does,
        ' without running a message loop.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        Dim form = Assert.IsType(Of Form1)(main)
        Try
            ' With the board present, showing the form must raise no message, set the status to
            ' connected, start Timer3 and give three tabs.
            Assert.Empty(Answering(Sub() form.Show()))
            Assert.Equal("Połączony", form.ToolStripStatusLabel1.Text)
            Assert.True(form.Timer3.Enabled)
            Assert.Equal(3, form.TabControl1.TabPages.Count)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub StartWithoutBoardSaysSoAndStaysOpen()
        Environment.SetEnvironmentVariable("FTD2XX_DEVICE", Path.Combine(Path.GetTempPath(), "no-such-board"))
        Dim messages As New List(Of String)
        Using form = Start(messages)
            Assert.Equal({"Nie znaleziono urządzenia"}, messages)
            Assert.Equal("Nie połączony", form.ToolStripStatusLabel1.Text)
            ' After the failed connection Timer3 must stay off and the window must stay open.
            Assert.False(form.Timer3.Enabled)
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Sub UnpluggedBoardEndsTheProgram()
        Dim board = NewBoard()
        Using form = Start()
            ' While the file exists a Timer3 tick leaves the form open; once it is deleted, the
            ' next tick must show one message, set the status to not connected and dispose the
            ' form.
            Tick(form.Timer3)
            Assert.False(form.IsDisposed)
            File.Delete(board)
            Assert.Equal({"Nie znaleziono urządzenia"}, Answering(Sub() Tick(form.Timer3)))
            Assert.Equal("Nie połączony", form.ToolStripStatusLabel1.Text)
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Sub CloseButtonClosesTheWindow()
        NewBoard()
        Using form = Start()
            form.Button12.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Sub SettingsAreSavedOnShutdown()
        Dim saved = False
        AddHandler My.Settings.SettingsSaving, Sub() saved = True
        Dim app = My.MyProject.Application
        ' OnShutdown is called through reflection, and the SettingsSaving event shows whether
        ' My.Settings was saved.
        app.GetType().GetMethod("OnShutdown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.True(saved)
    End Sub

    <Fact>
    Sub AboutWindowCopiesTheLinkAndCloses()
        NewBoard()
        Using form = Start()
            form.Button11.PerformClick()
            Dim about = Application.OpenForms.OfType(Of Form2)().Single()
            Assert.NotNull(about.Icon)
            Dim link = about.LinkLabel1
            ' LinkClicked is raised through the protected OnLinkClicked with the first link, which
            ' stands in for a mouse click.
            Dim click As Action = Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
            Assert.Equal({"Adres e-mail został skopiowany do schowka"}, Answering(click))
            ' After the click the clipboard must hold the link's text, and Button1 must then
            ' dispose the About window.
            Assert.Equal(link.Text, Clipboard.GetText())
            about.Button1.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub

End Class
