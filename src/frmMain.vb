''' <summary>
''' Lists the serial port names in a list box, reading them once when the form is created.
''' </summary>
Public Class frmMain

#Region " Class Variable Declarations "

    Private strPorts As String() = IO.Ports.SerialPort.GetPortNames()

#End Region

    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        lstCommPorts.Items.AddRange(strPorts)

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        ' Restarting builds a new form, so the port names are read again.
        Application.Restart()

    End Sub
End Class
