Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Runs on an X display (xvfb-run); Refresh is clicked with xdotool.
''' </summary>
Public Class frmMainTests

    <Fact>
    Public Sub ListsInstalledPortsInOrder()

        Using frm As New DisplayCommPorts.frmMain
            frm.Show()
            ' DoEvents runs the pending window messages so that the form finishes showing before
            ' the list box is read.
            Application.DoEvents()
            Dim lst As ListBox = CType(frm.Controls("lstCommPorts"), ListBox)
            ' The items must match GetPortNames in the same order and count, so the form may
            ' neither sort nor drop names.
            Assert.Equal(IO.Ports.SerialPort.GetPortNames(), lst.Items.Cast(Of String)())
        End Using
        ' Lets Mono destroy the window, so that the Refresh test clicks only the started program's.
        Application.DoEvents()

    End Sub

    <Fact>
    Public Sub RefreshRestartsTheProgram()

        ' CodeBase is a file URI, and LocalPath turns it into the plain path that mono needs.
        Dim strExe As String = New Uri(GetType(DisplayCommPorts.frmMain).Assembly.CodeBase).LocalPath
        Dim procFirst As Process = Process.Start("mono", """" & strExe & """")
        Dim procClick As Process = Nothing, procNext As Process = Nothing
        Try
            ' The --sync option makes xdotool wait until a visible window named exactly "&Refresh"
            ' appears, and then it clicks 10 pixels inside that window.
            procClick = Process.Start("xdotool", "search --sync --onlyvisible --name ^&Refresh$ mousemove --window %1 10 10 click 1")
            Assert.True(procClick.WaitForExit(30000) AndAlso procClick.ExitCode = 0, "Refresh was not clicked")
            Assert.True(procFirst.WaitForExit(30000), "the program did not end on Refresh")
            ' Each numeric /proc entry other than the first process is checked for a command line
            ' holding the program's path. The last match becomes procNext.
            For Each strDir As String In IO.Directory.GetDirectories("/proc")
                Dim intPid As Integer
                If Integer.TryParse(IO.Path.GetFileName(strDir), intPid) AndAlso intPid <> procFirst.Id AndAlso
                        IO.File.Exists(strDir & "/cmdline") AndAlso IO.File.ReadAllText(strDir & "/cmdline").Contains(strExe) Then
                    procNext = Process.GetProcessById(intPid)
                End If
            Next
            Assert.NotNull(procNext)
        Finally
            ' The Finally block kills every process still running, including the restarted
            ' program, so that no window stays open after a failure.
            For Each proc As Process In {procFirst, procClick, procNext}
                If proc IsNot Nothing AndAlso Not proc.HasExited Then proc.Kill()
            Next
        End Try

    End Sub
End Class
