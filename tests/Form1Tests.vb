''' <summary>
''' Exercises Form1 under xunit by showing a real form and checking its labels, its timer and two
''' menu commands against the system and the registry. UpTimeText rebuilds the expected uptime text
''' from a tick count so it can be compared with ShownUpTime's concatenated labels. The two menu
''' tests seed a registry value with "1" first, so reading "0" afterwards shows that the click wrote
''' it; each click also disposes the form. The firewall test works in a throwaway temp folder that
''' holds a symlinked ISATRAY executable and restores the working directory afterwards.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Returns 0 on success, which the firewall test asserts before relying on the link.
    ''' </summary>
    Private Declare Function symlink Lib "libc" (ByVal target As String, ByVal linkpath As String) As Integer

    ' The uptime labels as ComputeUpTime fills them for a given Environment.TickCount.
    Private Shared Function UpTimeText(ByVal ticks As Integer) As String
        ' Example: 90061500 ticks gives 90061 s, 1 day and 3661 s left, so " 1 1 1 1", since Str
        ' puts a space before non-negative numbers; a wrapped, negative TickCount gives negative
        ' days and the "> 24" text.
        Dim total As Long = CLng(Math.Floor(ticks / 1000.0))
        Dim days As Long = CLng(Math.Floor(total / 86400.0))
        Dim rest As Long = total - days * 86400
        Return If(days < 0, "> 24", Str(days)) & Str(rest \ 3600) & Str((rest Mod 3600) \ 60) & Str(rest Mod 60)
    End Function

    Private Shared Function ShownUpTime(ByVal form As Form1) As String
        Return form.lblDays.Text & form.lblHours.Text & form.lblMin.Text & form.lblSec.Text
    End Function

    <Fact>
    Public Sub ShowsComputerInformation()
        Dim addresses = Dns.GetHostByName(Dns.GetHostName()).AddressList
        Using form As New Form1
            form.Show()
            Assert.Equal(Environment.MachineName, form.Label4.Text)
            Assert.Equal(addresses.Last().ToString(), form.Label5.Text)
            Assert.Equal(Environment.UserName, form.Label8.Text)
            Assert.Equal(Environment.UserDomainName, form.Label10.Text)
            Assert.Equal("Unknown", form.Label16.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpTimeAgreesWithTickCountAndTimerRefreshesIt()
        Using form As New Form1
            Dim before As Integer = Environment.TickCount
            form.Show()
            ' Either tick may match, because a second can roll over between reading TickCount and
            ' the form filling its labels.
            Assert.Contains(ShownUpTime(form), {UpTimeText(before), UpTimeText(Environment.TickCount)})
            Assert.True(form.Timer1.Enabled)

            ' Restart the timer 700 ms past a second, where rounding instead of truncating
            ' shows the next second.
            form.Timer1.Stop()
            form.lblDays.Text = "" : form.lblHours.Text = "" : form.lblMin.Text = "" : form.lblSec.Text = ""
            ' Adding 1000 before the second Mod keeps a negative TickCount in 0–999, so the loop
            ' waits for 700–799 ms into a second.
            Do Until ((Environment.TickCount Mod 1000 + 1000) Mod 1000) \ 100 = 7
                Threading.Thread.Sleep(5)
            Loop
            form.Timer1.Start()
            Dim deadline As Date = Now.AddSeconds(5)
            Do
                ' Re-read each pass so the lower candidate is the tick just before the DoEvents
                ' that let the timer fire.
                before = Environment.TickCount
                Application.DoEvents()
            Loop While form.lblSec.Text = "" AndAlso Now < deadline
            Assert.Contains(ShownUpTime(form), {UpTimeText(before), UpTimeText(Environment.TickCount)})
        End Using
    End Sub

    <Fact>
    Public Sub ActiveDesktopFixWritesValueAndCloses()
        Const Key As String = "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Desktop\SafeMode\Components"
        Registry.SetValue(Key, "DeskHtmlVersion", "1")
        Dim form As New Form1
        form.Show()
        form.ActiveDesktopFixToolStripMenuItem.PerformClick()
        Assert.Equal("0", Registry.GetValue(Key, "DeskHtmlVersion", Nothing))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub UnhideFirewallClientIconRestartsIsatrayAndCloses()
        Const Key As String = "HKEY_CURRENT_USER\Software\Microsoft\Firewall Client"
        Registry.SetValue(Key, "HideIcon", "1")
        Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' Off Windows this "C:/..." name is not rooted, so Combine nests it as ordinary folders
        ' under root.
        Dim folder As String = Path.Combine(root, "C:/Program Files/Microsoft Firewall Client")
        Directory.CreateDirectory(folder)
        Dim isatray As String = Path.Combine(folder, "ISATRAY.EXE")
        Assert.Equal(0, symlink(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ISATRAY"), isatray))
        Dim old As Process = Process.Start(New ProcessStartInfo(isatray) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim saved As String = Environment.CurrentDirectory
        ' The click runs with root as the working directory, so a relative "C:/Program Files/..."
        ' path resolves inside the temp tree.
        Environment.CurrentDirectory = root
        Try
            Dim form As New Form1
            form.Show()
            form.UnToolStripMenuItem.PerformClick()
            Assert.True(form.IsDisposed)
            Assert.True(old.WaitForExit(5000))
            ' The click must have started a new ISATRAY, one whose Id differs from the old one
            ' that exited.
            Assert.NotEmpty(Process.GetProcessesByName("ISATRAY").Where(Function(p) p.Id <> old.Id))
            Assert.Equal("0", Registry.GetValue(Key, "HideIcon", Nothing))
        Finally
            Environment.CurrentDirectory = saved
            ' Kills every ISATRAY left running, including any the click started, before the folder
            ' is deleted.
            For Each running As Process In Process.GetProcessesByName("ISATRAY")
                running.Kill()
            Next
            Directory.Delete(root, True)
        End Try
    End Sub

End Class
