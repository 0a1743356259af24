' Drives a hardware watchdog through the native Susi.dll library. Loading initializes the library
' and shows the watchdog's range, Start configures and arms it, Refresh triggers it, Stop disables
' it, and closing uninitializes the library. Each native call the form makes treats a zero result
' as failure, reports it in a message box and ends the handler. A form timer counts the displayed
' remaining value down locally, without reading time from the hardware.
Imports System.Runtime.InteropServices

Public Class Form1
    ''' <summary>
    ''' Timeout from the last successful Start, without the delay. It stays 0 until a Start
    ''' succeeds.
    ''' </summary>
    Dim OrgTimeout As Int64

    <DllImport("Susi.dll", EntryPoint:="SusiInit")> _
    Public Shared Function SusiInit() As Integer
    End Function

    <DllImport("Susi.dll", EntryPoint:="SusiUnInit")> _
    Public Shared Function SusiUnInit() As Integer
    End Function

    <DllImport("Susi.dll", EntryPoint:="SusiWDAvailable")> _
    Public Shared Function SusiWDAvailable() As Integer
    End Function

    <DllImport("Susi.dll", EntryPoint:="SusiWDDisable")> _
    Public Shared Function SusiWDDisable() As Integer
    End Function

    <DllImport("Susi.dll", EntryPoint:="SusiWDGetRange")> _
    Public Shared Function SusiWDGetRange(ByRef minimum As Int64, ByRef maximum As Int64, ByRef stepping As Int64) As Integer
    End Function

    <DllImport("Susi.dll", EntryPoint:="SusiWDSetConfig")> _
    Public Shared Function SusiWDSetConfig(ByVal delay As Int64, ByVal timeout As Int64) As Integer
    End Function

    <DllImport("Susi.dll", EntryPoint:="SusiWDTrigger")> _
    Public Shared Function SusiWDTrigger() As Integer
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SusiInit() = 0 Then
            MsgBox("SusiInit failed", MsgBoxStyle.OkOnly, "ERROR")
            Return
        End If

        Dim minimum, maximum, stepping As Int64

        If SusiWDGetRange(minimum, maximum, stepping) = 0 Then
            MsgBox("Get Watchdog timer range failed", MsgBoxStyle.OkOnly, "ERROR")
            Return
        End If

        textBoxWDTMin.Text = minimum
        textBoxWDTMax.Text = maximum
        textBoxWDTStep.Text = stepping
    End Sub

    Private Sub buttonWDTStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonWDTStart.Click
        Dim delay As Int64 = Convert.ToInt32(textBoxWDTDelay.Text)
        Dim timeout As Int64 = Convert.ToInt32(textBoxWDTTimeOut.Text)
        ' The delay is added to the configured timeout, so delay 1000 and timeout 5000 send
        ' SusiWDSetConfig(1000, 6000) and show 6000 as left.
        Dim timeoutSum As Int64 = timeout + delay

        If SusiWDSetConfig(delay, timeoutSum) = 0 Then
            MsgBox("Start Watchdog failed.", MsgBoxStyle.OkOnly, "ERROR")
            Return
        End If

        ' Saved only after the hardware accepts the configuration, so a failed Start keeps the
        ' earlier value for Refresh.
        OrgTimeout = timeout
        textBoxWDTLeft.Text = timeoutSum.ToString()
        TimerWDT.Enabled = True
    End Sub

    Private Sub buttonWDTRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonWDTRefresh.Click
        If SusiWDTrigger() = 0 Then
            MsgBox("Refresh Watchdog failed.", MsgBoxStyle.OkOnly, "ERROR")
            Return
        End If
        ' Resets the countdown to the timeout alone, without the delay added at Start.
        textBoxWDTLeft.Text = OrgTimeout.ToString()
    End Sub

    Private Sub buttonWDTStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonWDTStop.Click
        If SusiWDDisable() = 0 Then
            MsgBox("Stop Watchdog failed.", MsgBoxStyle.OkOnly, "ERROR")
            Return
        End If
        TimerWDT.Enabled = False
    End Sub

    Private Sub TimerWDT_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWDT.Tick
        ' The text box is the countdown's only state, and each tick subtracts one timer interval:
        ' with Interval 100, a shown 6000 becomes 5900.
        Dim left As Int64 = Convert.ToInt64(textBoxWDTLeft.Text) - TimerWDT.Interval
        ' Stops only the display timer and leaves the watchdog itself running.
        If left <= 0 Then
            left = 0
            TimerWDT.Enabled = False
        End If
        textBoxWDTLeft.Text = left.ToString()
    End Sub

    Private Sub Form1_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Runs on every close, even if SusiInit failed at load.
        If SusiUnInit() = 0 Then
            MsgBox("SusiUnInit failed", MsgBoxStyle.OkOnly, "ERROR")
            Return
        End If
    End Sub

End Class
