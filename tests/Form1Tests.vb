Imports System.Reflection

' Drives Form1 as the program shows it, against the driver stand-in in stubs/.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test starts from a fresh
    ''' Form1.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Showing the form raises its Load event, which fills the range boxes that
        ' LoadShowsTheWatchdogRange checks.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Box(name As String) As Control
        ' Looks a control up by its Name key among the form's top-level controls; a wrong name
        ' yields Nothing and the caller then fails.
        Return form.Controls(name)
    End Function

    Private Sub Click(name As String)
        CType(Box(name), Button).PerformClick()
    End Sub

    Private Sub StartWith(delay As String, timeout As String)
        Box("textBoxWDTDelay").Text = delay
        Box("textBoxWDTTimeOut").Text = timeout
        Click("buttonWDTStart")
    End Sub

    ' Clicks the button, closes the message box that it opens and returns that box's text.
    Private Function MessageOf(name As String) As String
        Dim message As String = Nothing
        ' The click blocks while its message box is modal, so this timer ticks from that box's
        ' message loop every 50 ms to find the box and close it, letting PerformClick return.
        Dim closer As New Timer() With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.Text = "ERROR" Then
                        ' The text comes from the box's non-public instance field; message stays
                        ' Nothing if no form titled ERROR opened.
                        message = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)
                        open.Close()
                        Return
                    End If
                Next
            End Sub
        closer.Start()
        Click(name)
        ' Disposing also stops the timer so it cannot close a later test's windows.
        closer.Dispose()
        Return message
    End Function

    Private Sub Tick()
        ' Calls the protected OnTick through reflection, raising Tick at once instead of waiting
        ' out the interval.
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.TimerWDT, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LoadShowsTheWatchdogRange()
        Assert.Equal({"1000", "255000", "1000"}, {Box("textBoxWDTMin").Text, Box("textBoxWDTMax").Text, Box("textBoxWDTStep").Text})
    End Sub

    <Fact>
    Public Sub StartShowsDelayPlusTimeoutAndStartsTheCountdown()
        StartWith("1000", "5000")
        ' Left is delay plus timeout: 1000 + 5000 = 6000.
        Assert.Equal("6000", Box("textBoxWDTLeft").Text)
        Assert.True(form.TimerWDT.Enabled)
    End Sub

    <Fact>
    Public Sub StartOutsideTheRangeFailsAndChangesNothing()
        Box("textBoxWDTDelay").Text = "1000"
        Box("textBoxWDTTimeOut").Text = "255000"
        Assert.Equal("Start Watchdog failed.", MessageOf("buttonWDTStart"))
        Assert.Equal("", Box("textBoxWDTLeft").Text)
        Assert.False(form.TimerWDT.Enabled)
    End Sub

    <Fact>
    Public Sub RefreshResetsLeftToTheTimeout()
        StartWith("1000", "5000")
        Tick()
        Click("buttonWDTRefresh")
        Assert.Equal("5000", Box("textBoxWDTLeft").Text)
    End Sub

    <Fact>
    Public Sub RefreshBeforeStartFails()
        Assert.Equal("Refresh Watchdog failed.", MessageOf("buttonWDTRefresh"))
        Assert.Equal("", Box("textBoxWDTLeft").Text)
    End Sub

    <Fact>
    Public Sub StopStopsTheCountdown()
        StartWith("1000", "5000")
        Click("buttonWDTStop")
        Assert.False(form.TimerWDT.Enabled)
    End Sub

    <Fact>
    Public Sub TicksLowerLeftByTheIntervalAndStopAtZero()
        ' With an Interval of 100, one tick gives 1050 - 100 = 950; ten more would pass below
        ' zero, so Left must stop at 0.
        StartWith("0", "1050")
        Tick()
        Assert.Equal((1050 - form.TimerWDT.Interval).ToString(), Box("textBoxWDTLeft").Text)
        For i = 1 To 10
            Tick()
        Next
        Assert.Equal("0", Box("textBoxWDTLeft").Text)
        Assert.False(form.TimerWDT.Enabled)
    End Sub

    <Fact>
    Public Sub ClosingReleasesTheDriver()
        form.Close()
        ' SusiWDDisable is called as a shared member on Form1, so it still works once the form is
        ' closed.
        Assert.Equal(0, Form1.SusiWDDisable())
    End Sub
End Class
