Imports Accelerometer_full

' Each test starts Form1 as the program does, with the device stand-in following a fresh event file.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly events As String = Path.GetTempFileName()
    Private form As Form1

    Private Sub Start(ParamArray lines() As String)
        File.WriteAllLines(events, lines)
        Environment.SetEnvironmentVariable("ACCELEROMETER_EVENTS", events)
        form = New Form1
        form.Show()
    End Sub

    Private Sub Append(line As String)
        File.AppendAllText(events, line & vbLf)
    End Sub

    Private Function Box(name As String) As TextBox
        ' Find searches nested controls too; indexing (0) throws when no control has that name.
        Return DirectCast(form.Controls.Find(name, True)(0), TextBox)
    End Function

    ' Pumps the window's messages until done() holds or five seconds pass.
    Private Shared Function WaitFor(done As Func(Of Boolean)) As Boolean
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do Until done()
            If watch.ElapsedMilliseconds > 5000 Then Return False
            ' Device events are posted through this thread's SynchronizationContext, so they run
            ' only while this loop pumps messages.
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Private Sub WaitForText(name As String, expected As String)
        WaitFor(Function() Box(name).Text = expected)
        Assert.Equal(expected, Box(name).Text)
    End Sub

    ' Runs action, closes the message box that it leads to and returns the box's text.
    Private Shared Function MessageShownBy(action As Action) As String
        Dim text As String = Nothing
        ' A Windows Forms timer ticks on this thread, also inside the modal loop of a message box
        ' opened by action, so it can close that box.
        Using watch As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler watch.Tick,
                Sub()
                    For Each shown As Form In Application.OpenForms
                        If TypeOf shown Is Form1 Then Continue For
                        ' Every open form other than Form1 is taken to be the message box; its
                        ' non-public field msgbox_text is read through reflection.
                        text = CStr(shown.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(shown))
                        shown.Close()
                        Exit For
                    Next
                End Sub
            watch.Start()
            action()
            ' If no box opens within five seconds, text stays Nothing and is returned as such.
            WaitFor(Function() text IsNot Nothing)
        End Using
        Return text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        File.Delete(events)
    End Sub

    <Fact>
    Public Sub Start_ShowsNotConnected()
        Start()
        Assert.True(form.Visible)
        Assert.Equal("Not Connected", Box("attachedTxt").Text)
    End Sub

    <Fact>
    Public Sub Attach_FillsInfo_AndEnablesAxis3OnlyForMoreThanTwoAxes()
        ' The name is everything after the fourth space, so "Two Axis Meter" keeps its spaces.
        Start("attach 12345 102 2 Two Axis Meter")
        WaitForText("attachedTxt", "True")
        Assert.Equal("Two Axis Meter", Box("nameTxt").Text)
        Assert.Equal("12345", Box("serialTxt").Text)
        Assert.Equal("102", Box("versionTxt").Text)
        Assert.Equal("2", Box("axesTxt").Text)
        Assert.True(Box("sensitivity2Txt").Enabled)
        Assert.False(Box("sensitivity3Txt").Enabled)

        ' A second attach with no detach replaces the axis collection; waiting on axesTxt shows
        ' the handler ran again.
        Append("attach 6 103 3 Three Axis Meter")
        WaitForText("axesTxt", "3")
        Assert.True(Box("sensitivity3Txt").Enabled)
    End Sub

    <Fact>
    Public Sub Acceleration_ShowsEachAxis_AndWarnsOfAFourthAxis()
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Try
            Start("attach 1 1 4 Meter", "accel 0 0.25", "accel 1 -2", "accel 2 9.5")
            ' Lines are handled in file order, so once the last one shows, the first two have been
            ' handled as well.
            WaitForText("acceleration3Txt", "9,5")
            Assert.Equal("0,25", Box("acceleration1Txt").Text)
            Assert.Equal("-2", Box("acceleration2Txt").Text)
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try

        Assert.Equal("Unexpected index provided", MessageShownBy(Sub() Append("accel 3 1")))
    End Sub

    <Fact>
    Public Sub Sensitivity_HidesSmallerChanges_AndLettersResetIt()
        Start("attach 1 1 3 Meter", "accel 0 1")
        WaitForText("acceleration1Txt", "1")

        Box("sensitivity1Txt").Text = "2"
        ' The last raised reading is 1; 2 differs by 1, which is below the sensitivity of 2, so no
        ' event is raised and the box keeps "1".
        Append("accel 0 2")
        ' This line serves as a marker: once axis 1 shows 7, the line before it has been handled.
        Append("accel 1 7")
        WaitForText("acceleration2Txt", "7")
        Assert.Equal("1", Box("acceleration1Txt").Text)
        ' 3 differs from 1 by exactly 2, not below it, so this reading is raised.
        Append("accel 0 3")
        WaitForText("acceleration1Txt", "3")

        Box("sensitivity1Txt").Text = "a"
        Assert.Equal("0", Box("sensitivity1Txt").Text)
        Append("accel 0 3.5")
        ' No culture is fixed in this test, so the expected text is formatted in the current one.
        WaitForText("acceleration1Txt", (3.5).ToString)
    End Sub

    <Fact>
    Public Sub Sensitivity_ShowsLibraryException_BeforeAttachAndBelowZero()
        Start()
        Assert.Contains("PhidgetException", MessageShownBy(Sub() Box("sensitivity1Txt").Text = "1"))

        Append("attach 1 1 3 Meter")
        WaitForText("attachedTxt", "True")
        Assert.Contains("PhidgetException", MessageShownBy(Sub() Box("sensitivity2Txt").Text = "-1"))
    End Sub

    <Fact>
    Public Sub Detach_ClearsAndDisablesTheBoxes()
        Start("attach 1 1 3 Meter", "accel 0 4")
        WaitForText("acceleration1Txt", "4")
        Box("sensitivity1Txt").Text = "2"
        Box("sensitivity2Txt").Text = "3"
        Box("sensitivity3Txt").Text = "4"

        ' Null means that no form other than Form1 opened within five seconds of the detach line.
        Assert.Null(MessageShownBy(Sub() Append("detach")))
        WaitForText("attachedTxt", "False")
        For Each name In {"nameTxt", "serialTxt", "versionTxt", "axesTxt", "acceleration1Txt", "sensitivity1Txt", "sensitivity2Txt", "sensitivity3Txt"}
            Assert.Equal("", Box(name).Text)
        Next
        Assert.False(Box("sensitivity1Txt").Enabled)
        Assert.False(Box("sensitivity3Txt").Enabled)
    End Sub

    <Fact>
    Public Sub Error_ShowsTheDescription()
        Start()
        Assert.Equal("Device overheated", MessageShownBy(Sub() Append("error Device overheated")))
    End Sub

    <Fact>
    Public Sub Close_WithADeviceAttached_StopsTheEvents()
        Start("attach 1 1 3 Meter")
        WaitForText("attachedTxt", "True")
        Dim acceleration = Box("acceleration1Txt")

        form.Close()
        Assert.True(form.IsDisposed)
        Append("accel 0 5")
        ' WaitFor returning False is the passing case here, so this test always takes at least
        ' five seconds.
        Assert.False(WaitFor(Function() acceleration.Text <> ""))
    End Sub
End Class
