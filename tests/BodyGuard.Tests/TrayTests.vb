Imports System.ComponentModel
Imports System.IO

Public Class TrayTests

    <Fact>
    Public Sub StopAndStart_StopTheMinuteTimer_SwapTheMenuItems_AndStartANewSession()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            ' Three minutes of session time are run so that restarting must visibly reset the
            ' minutes to 0.
            bodyGuard.Minutes(3, True)

            ' Disabling stops the minute timer and swaps which tray menu item is visible.
            bodyGuard("chkDisableBodyGuard").Checked = True
            Assert.False(bodyGuard("TimerSessionTime").Enabled)
            Assert.False(bodyGuard("mnuDisableBodyGuard").Visible)
            Assert.True(bodyGuard("mnuEnableBodyGuard").Visible)

            ' The tray Enable item clears the checkbox and swaps the items back. It also restarts
            ' through TimerStartup, like a session reset.
            bodyGuard.Click("mnuEnableBodyGuard")
            Assert.False(bodyGuard("chkDisableBodyGuard").Checked)
            Assert.True(bodyGuard("mnuDisableBodyGuard").Visible)
            Assert.False(bodyGuard("mnuEnableBodyGuard").Visible)
            Assert.True(bodyGuard("TimerStartup").Enabled)
            bodyGuard.Startup()
            Assert.Equal(0, bodyGuard("iSessionMinutesNumber"))
            Assert.True(bodyGuard("TimerSessionTime").Enabled)

            bodyGuard.Click("mnuDisableBodyGuard")
            Assert.True(bodyGuard("chkDisableBodyGuard").Checked)
            Assert.False(bodyGuard("TimerSessionTime").Enabled)
            Assert.True(bodyGuard("mnuEnableBodyGuard").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TrayIconClick_ShowsTheHiddenWindow_AndHidesTheShownOne_OpenShowsIt()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            Assert.False(bodyGuard.Form.Visible)

            ' Clicking the tray icon toggles the window between shown and hidden, and the Open
            ' menu item shows it.
            bodyGuard.Click("NotifyIconBodyGuard")
            Assert.True(bodyGuard.Form.Visible)
            bodyGuard.Click("NotifyIconBodyGuard")
            Assert.False(bodyGuard.Form.Visible)

            bodyGuard.Click("mnuOpenBodyGuard")
            Assert.True(bodyGuard.Form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_WritesTheSettings_HidesTheIcon_AndEndsTheProgram_EvenWhereTheFolderCannotBeWritten()
        Dim folder As String = MainForm.NewFolder()
        Dim settingsFile As String = Path.Combine(folder, "BodyGuardConfig.txt")
        ' The child process gets a folder that already holds a full settings file.
        File.WriteAllLines(settingsFile, MainForm.Settings())
        Dim output As String = Nothing

        ' The test executable's "exit" mode runs the exit path and prints the tray icon state.
        ' Code 0 with no "still running" line shows the program really ended.
        Dim exitCode As Integer = ChildProcess.RunMono("""" & Path.Combine(MainForm.OutputFolder, "BodyGuard.Tests.exe") & """ exit """ & folder & """", folder, output)

        Assert.Equal(0, exitCode)
        Assert.Contains("tray icon visible: False", output)
        Assert.DoesNotContain("still running", output)
        Dim written As String() = File.ReadAllLines(settingsFile)
        Assert.Equal(22, written.Length)
        ' The rewritten file must still have 22 lines, with 95 as its first line.
        Assert.Equal("95", written(0))

        ' The extra /proc argument gives the child a folder that cannot be written, and it must
        ' still hide the icon and exit cleanly.
        exitCode = ChildProcess.RunMono("""" & Path.Combine(MainForm.OutputFolder, "BodyGuard.Tests.exe") & """ exit """ & folder & """ /proc", folder, output)

        Assert.Equal(0, exitCode)
        Assert.Contains("tray icon visible: False", output)
        Assert.DoesNotContain("still running", output)
    End Sub

    <Fact>
    Public Sub Links_HandTheirAddressesToTheShell()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()

            For Each linkName As String In New String() {"LinkLabelCheckUpdates", "lnkBuyBodyGuard"}
                Dim link As LinkLabel = bodyGuard(linkName)
                ' Both links must pass their address to the shell. A Win32Exception from that
                ' hand-off is taken as the sign that the shell was reached.
                Assert.Throws(Of Win32Exception)(Sub() MainForm.Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0))))
            Next
        End Using
    End Sub

End Class
