' Shows facts about the local machine: OS edition, an IP address, user, machine and domain names,
' and system uptime. Load fills the labels once, then ComputeUpTime runs at load and again on each
' Timer1 tick. Two menu handlers write per-user registry values and then close the form. One
' handler tells the shell about its change, and the other restarts a tray process.
Imports System.Net
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation


Public Class Form1
    Public Structure CmdReturn
        Public CmdErrorLevel As String
        Public CmdOutput As String
    End Structure
    ''' <summary>
    ''' The shell is notified only by event ID; flags and both item arguments are passed as zero.
    ''' </summary>
    Private Declare Function SHChangeNotify Lib "Shell32.dll" (ByVal wEventID As Int32, ByVal uFlags As Int32, ByVal dwItem1 As Int32, ByVal dwItem2 As Int32) As Int32

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim host As String
        Dim IPHost As IPHostEntry
        Dim IP As IPAddress
        host = Dns.GetHostName()
        ' This resolves the local host name into its address list, which the loop below reads.
        IPHost = Dns.GetHostByName(host)
        
        'Returns the OS
        fncGetOSVersion()


        'Returns IP Address
        For Each IP In IPHost.AddressList

            ' The label is overwritten on each pass, so only the last address in the list stays
            ' visible, and an empty list leaves the label unchanged.
            Label5.Text = IP.ToString
        Next
        'Returns User Name
        Label8.Text = Environment.UserName
        'Returns Machine Name
        Label4.Text = Environment.MachineName
        'Returns Domain Name
        Label10.Text = Environment.UserDomainName

        ' Uptime is computed here so the labels are filled before the timer first ticks.
        ComputeUpTime()
        Timer1.Enabled = True

    End Sub

    Private Sub ActiveDesktopFixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActiveDesktopFixToolStripMenuItem.Click

        'This is the yellow explanation point antidote
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Desktop\SafeMode\Components\", "DeskHtmlVersion", "0")
        ' &H8000000 is the shell's association-changed event, which prompts the shell to reload
        ' after the registry write.
        SHChangeNotify(&H8000000, &H0, &H0, &H0)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub UnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnToolStripMenuItem.Click


        'This krap isn't even used anymore...

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Firewall Client\", "HideIcon", "0")
        ' Every running ISATRAY instance is ended first so the relaunch below does not leave
        ' duplicates.
        For Each ISATRAYprocess As Process In Process.GetProcessesByName("ISATRAY")
            ISATRAYprocess.Kill()
        Next

        Try
            Shell("C:\Program Files\Microsoft Firewall Client\ISATRAY.EXE", AppWinStyle.MinimizedFocus)

        Catch ex As Exception
            ' Mid drops the last character of the exception message so it fits inside the
            ' sentence, and Exit Sub leaves the form open after the failure.
            MessageBox.Show("The Firewall software files where not found. A " & Mid(ex.Message, 1, Len(ex.Message) - 1) & " error has occured.", "Error")
            Exit Sub

        End Try

        Me.Close()
        Me.Dispose()

    End Sub

  
    ' Form Level Procedure
    Private Sub ComputeUpTime()
        Dim Days As Integer
        Dim Hours As Integer
        Dim Minutes As Integer
        Dim Seconds As Integer
        Dim UpTime As Double

        ' Get the tick count and convert it to seconds
        UpTime = Environment.TickCount
        ' TickCount is a signed 32-bit millisecond count since boot, so the uptime turns negative
        ' once it passes about 24.9 days.
        UpTime = UpTime / 1000
        ' Compute all the components
        Days = Int(UpTime / 86400)
        ' Each step removes whole units before taking the next ones, for example 93784 s gives 1
        ' day, 2 h, 3 min and 4 s.
        UpTime = UpTime - Int(UpTime / 86400) * 86400
        Hours = Int(UpTime / 3600)
        UpTime = UpTime - Int(UpTime / 3600) * 3600
        Minutes = Int(UpTime / 60)
        UpTime = UpTime - Int(UpTime / 60) * 60
        Seconds = Int(UpTime)

        ' Load the UpTime fields
        If Days < 0 Then
            ' A wrapped, negative tick count makes Days negative, so a text label is shown instead
            ' of a number.
            lblDays.Text = "> 24"
        Else
            ' Str puts a leading space before non-negative numbers.
            lblDays.Text = Str(Days)
        End If
        lblHours.Text = Str(Hours)
        lblMin.Text = Str(Minutes)
        lblSec.Text = Str(Seconds)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ComputeUpTime()
    End Sub

    Private Sub lblDays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDays.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub


    Private Sub fncGetOSVersion()
        Dim OSFullName As String = My.Computer.Info.OSFullName

        ' The full OS name holds the edition, so Professional must be tested before Home.
        If InStr(OSFullName, "Windows XP Professional", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows XP Pro"
        ElseIf InStr(OSFullName, "Windows XP", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows XP Home"
        ElseIf InStr(OSFullName, "Windows 8", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows 8"
        ElseIf InStr(OSFullName, "Windows 7", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows 7"
        ElseIf InStr(OSFullName, "Windows Vista", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows Vista"
        ElseIf InStr(OSFullName, "Windows Server 2003", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows Server 2003"
        ElseIf InStr(OSFullName, "Windows Server 2008", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows Server 2008"
        ElseIf InStr(OSFullName, "Windows Server 2012", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows Server 2012"
        ElseIf InStr(OSFullName, "Windows 2000", CompareMethod.Text) > 0 Then
            Label16.Text = "Windows 2000"
        Else
            ' Any name that matches none of the tests above ends up here.
            Label16.Text = "Unknown"
        End If
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

End Class
