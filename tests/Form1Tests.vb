' Each test opens Form1 as the program does (Show raises Load) and drives it through its controls'
' events; the WMPLib stand-in's lines on standard output show what Form1 asked of the player.
Public Class Form1Tests
    Implements IDisposable

    ' The meter image for each volume level 0, 10, ..., 100.
    Private Shared ReadOnly Meter() As String = {"PictureBox19", "PictureBox18", "PictureBox17", "PictureBox16", "PictureBox15", "PictureBox14", "PictureBox13", "PictureBox12", "PictureBox9", "PictureBox10", "PictureBox11"}

    ''' <summary>
    ''' Collects everything written to standard output once the constructor redirects it, so Player
    ''' can read back and clear the form's requests to the player.
    ''' </summary>
    Private ReadOnly output As New IO.StringWriter
    Private ReadOnly form As New TELTAVEL.Form1
    ''' <summary>
    ''' Saved before any test changes it, so Dispose can remove the proxy that Serve installs;
    ''' otherwise a later test's request would go to a listener that has already stopped.
    ''' </summary>
    Private ReadOnly proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy

    Public Sub New()
        ' Output is redirected before Show so the volume line written during Load is captured;
        ' StartShowsStatusMeterAndStations expects exactly that one line, at 80.
        Console.SetOut(output)
        form.Show()
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so each test gets a
    ''' fresh form and the original default proxy.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Net.WebRequest.DefaultWebProxy = proxy
    End Sub

    Private Function Find(ByVal name As String) As Control
        ' Searches only the form's own Controls collection by name, so a control placed inside a
        ' container would come back as Nothing.
        Return form.Controls(name)
    End Function

    Private Sub Click(ByVal name As String)
        ' OnClick is protected, so it is called through reflection; it raises Click as a real
        ' click would, with no mouse input or focus needed.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(name), New Object() {EventArgs.Empty})
    End Sub

    Private Sub Choose(ByVal station As Integer)
        ' Setting SelectedIndex raises SelectedIndexChanged, and that is how these tests tune the
        ' form.
        CType(Find("ComboBox1"), ComboBox).SelectedIndex = station
    End Sub

    ' The player's lines since the last call.
    Private Function Player() As String()
        ' Empty entries are dropped, so an empty buffer gives an empty array, which is what
        ' Assert.Empty and the unchanged case of AssertLevel rely on.
        Dim lines As String() = output.ToString().Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        output.GetStringBuilder().Clear()
        Return lines
    End Function

    <Fact>
    Public Sub StartShowsStatusMeterAndStations()
        Assert.Equal("系統訊息", Find("Label6").Text)
        Assert.True(Find("PictureBox9").Visible)
        Assert.Equal(5, CType(Find("ComboBox1"), ComboBox).Items.Count)
        Assert.Equal({"WMPLib: volume 80"}, Player())
    End Sub

    <Theory>
    <InlineData(0, "mms://bcr.media.hinet.net/RA000042", True)>
    <InlineData(1, "mms://bcr.media.hinet.net/RA000040", True)>
    <InlineData(2, "mms://bcr.media.hinet.net/RA000044", False)>
    <InlineData(3, "mms://bcr.media.hinet.net/RA000043", False)>
    <InlineData(4, "mms://bcr.media.hinet.net/RA000041", False)>
    Public Sub TuneStopsThenPlaysTheStationsStream(ByVal station As Integer, ByVal url As String, ByVal listEnabled As Boolean)
        Player()
        Choose(station)
        ' The order matters: the player must be stopped before the new station's stream is played.
        Assert.Equal({"WMPLib: stop", "WMPLib: play " & url}, Player())
        Assert.Equal("音樂播放中，請稍等!!", Find("Label6").Text)
        Assert.False(Find("PictureBox4").Visible)
        Assert.True(Find("PictureBox5").Visible)
        Assert.Equal(listEnabled, Find("PictureBox8").Enabled)
    End Sub

    <Fact>
    Public Sub StopThenPlayAgainPlaysTheSameStream()
        Choose(1)
        Player()
        Click("PictureBox5")
        Assert.Equal({"WMPLib: stop"}, Player())
        Assert.True(Find("PictureBox4").Visible)
        Assert.False(Find("PictureBox5").Visible)
        Click("PictureBox4")
        ' Playing again must reuse the stream chosen before the stop, here station 1's.
        Assert.Equal({"WMPLib: play mms://bcr.media.hinet.net/RA000040"}, Player())
        Assert.False(Find("PictureBox4").Visible)
        Assert.True(Find("PictureBox5").Visible)
    End Sub

    <Fact>
    Public Sub PlayWithNoStationWarnsAndPlaysNothing()
        Player()
        Click("PictureBox4")
        Assert.Equal("您尚未選擇電台", Find("Label6").Text)
        Assert.Empty(Player())
    End Sub

    <Fact>
    Public Sub VolumeStepsByTenWithTheMeterAndStopsAtTheEnds()
        Player()
        ' The loop starts from the 80 set at load, so two raises reach 100 and the third is
        ' refused.
        For level As Integer = 90 To 100 Step 10
            Click("PictureBox2")
            AssertLevel(level)
        Next
        Click("PictureBox2")
        Assert.Equal("聲音己達到最大聲", Find("Label6").Text)
        AssertLevel(100, False)
        For level As Integer = 90 To 0 Step -10
            Click("PictureBox3")
            AssertLevel(level)
        Next
        Click("PictureBox3")
        Assert.Equal("聲音己達到最小聲", Find("Label6").Text)
        AssertLevel(0, False)
    End Sub

    ' Label1 and the one meter image shown match the level; the player is set to it when changed.
    Private Sub AssertLevel(ByVal level As Integer, Optional ByVal changed As Boolean = True)
        Assert.Equal(CStr(level), Find("Label1").Text)
        ' The meter index is level \ 10, so 70 gives 7 and "PictureBox12". Exactly one of the
        ' eleven images may be visible.
        Assert.Equal({Meter(level \ 10)}, Meter.Where(Function(name) Find(name).Visible))
        Assert.Equal(If(changed, {"WMPLib: volume " & level}, New String() {}), Player())
    End Sub

    <Fact>
    Public Sub MuteCountsFromZeroAndUnmuteRestoresTheSavedLevel()
        ' This raises the level from 80 to 90, so the level saved by mute differs from the startup
        ' value.
        Click("PictureBox2")
        Player()
        Click("PictureBox6")
        AssertLevel(0)
        Assert.True(Find("PictureBox7").Visible)
        ' A raise while muted counts from 0 and gives 10, yet unmute then restores 90, the level
        ' saved at mute.
        Click("PictureBox2")
        AssertLevel(10)
        Click("PictureBox7")
        AssertLevel(90)
        Assert.True(Find("PictureBox6").Visible)
    End Sub

    ' Needs the list server stand-in in stubs/nginx, reached through http_proxy (tests/run).
    <Fact>
    Public Sub SongListShowsTheStationsListFormattedAndTuningClearsIt()
        Choose(0)
        Click("PictureBox8")
        Dim list As ListBox = CType(Find("ListBox1"), ListBox)
        Assert.Equal({"晴天的午後-林小安", "Blue Harbour-  The Paper Boats", "夜車-陳思遠"}, list.Items.Cast(Of String)())
        Assert.Equal("歌曲名稱載入完成!!", Find("Label6").Text)
        Assert.True(Find("PictureBox8").Enabled)
        Choose(2)
        Assert.Empty(list.Items)
    End Sub

    <Fact>
    Public Sub SongListRecoversFromAFailedRequestAndReadsAListThatArrivesInParts()
        Choose(0)
        Serve("HTTP/1.0 404 Not Found" & vbCrLf & vbCrLf)
        Click("PictureBox8")
        Assert.Equal("歌曲名稱載入失敗，請稍後再試!!", Find("Label6").Text)
        Assert.True(Find("PictureBox8").Enabled)
        ' "A", 22 spaces and "B" must become "A-B", so the padding after the first field is
        ' dropped. The second line arrives in a later write, so the form must not stop reading
        ' after the first part.
        Serve("HTTP/1.0 200 OK" & vbCrLf & vbCrLf & "A" & Space(22) & "B" & vbCrLf, "C" & Space(22) & "D" & vbCrLf)
        Click("PictureBox8")
        Assert.Equal({"A-B", "C-D"}, CType(Find("ListBox1"), ListBox).Items.Cast(Of String)())
    End Sub

    ' Answers the form's next request, as its proxy on this machine, with these parts of a
    ' response, written one at a time a moment apart.
    Private Sub Serve(ByVal ParamArray parts As String())
        ' Port 0 lets the system pick a free port, which is then read back from LocalEndpoint.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        ' This replaces the process-wide default proxy, so the form's request comes here; Dispose
        ' puts the saved proxy back.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        ' Runs on a background task so that the test thread stays free to click and wait for the
        ' form.
        Threading.Tasks.Task.Run(
            Sub()
                Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                    Dim stream As Net.Sockets.NetworkStream = client.GetStream()
                    Dim request As New IO.StreamReader(stream)
                    ' Reads the request headers up to their blank line. ReadLine returns Nothing
                    ' at end of stream, and in VB Nothing = "" is True, so a closed connection
                    ' also ends the loop.
                    Do Until request.ReadLine() = ""
                    Loop
                    For Each part As String In parts
                        Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(part)
                        stream.Write(bytes, 0, bytes.Length)
                        Threading.Thread.Sleep(200)
                    Next
                End Using
                ' Only one client is accepted, so each Serve call answers exactly one click.
                listener.Stop()
            End Sub)
    End Sub
End Class
